' Works out a holiday surcharge for the selected location from the current clock. The clock is
' shifted by a global setting and by the location's own offset. Holiday slots 1 to 11 are then
' walked in order, and the first enabled slot whose date test and hour window both match returns
' its amount. The cExtra, dStart and dEnd arrays are read in parallel by slot index, so a slot's
' amount and its window must share the same position. The date tests for movable holidays come
' from the Is_Easter, Is_Thanksgiving, Is_MardiGras, Is_Laborday and Is_MLKDay helpers. If no slot
' matches, the result is zero.
Imports Pulsar
Imports Pulsar_Call_Screen.Gen.Gen

Partial Public Class frm_CallScreen_New
    Inherits Form


    ''' <summary>
    ''' Returns the surcharge stored in cExtra for the first matching slot, or 0 when none matches.
    ''' It reads the shared form state Locs, Selected_Location and My_Settings, so Selected_Location
    ''' must already point at a valid entry of Locs.Location before this is called.
    ''' </summary>
    Private Function Refresh__Screen_Apply_Holiday() As Double
        ' Shifts the clock back by My_Settings.Time_Zone hours, then forward by the location's
        ' TimeAdj. For example, with Time_Zone 2 and TimeAdj -1, dTime ends up three hours behind
        ' Now. Every date and hour test below uses this adjusted value, so a holiday can start or
        ' end a few hours away from the machine's own midnight.
        Dim dTime As DateTime = Now.AddHours(-My_Settings.Time_Zone)
        dTime = dTime.AddHours(Locs.Location(Selected_Location).TimeAdj)

        ' Starts at index 1, so slot 0 of cExtra is never read. The order of the slots matters:
        ' when two holidays fall on the same day, the lower slot number wins because the function
        ' returns on the first match.
        For I As Byte = 1 To cExtra.GetUpperBound(0)
            ' A slot with a zero or negative amount counts as disabled and is skipped, whatever
            ' its date and hours are.
            If cExtra(I) > 0 Then
                ' Index values above 11 match no case and fall through, so extra slots in cExtra
                ' have no effect.
                Select Case I
                    Case 1 ' easter monday 

                        ' This slot qualifies when the day after dTime passes Is_Easter. The date
                        ' test is therefore shifted by one day from slot 2, which tests dTime
                        ' itself.
                        If Is_Easter(dTime.AddDays(1)) Then
                            ' The hour window compares whole hours only, and both ends are
                            ' inclusive. With dStart 18:00 and dEnd 23:00, a call at 23:45 still
                            ' matches but one at 17:59 does not. Minutes in dStart and dEnd are
                            ' ignored. A window whose start hour is later than its end hour
                            ' matches no hour at all. The same window test repeats in every case
                            ' below.
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If

                    Case 2 ' Easter
                        ' Unlike slot 1, this one tests the adjusted day itself against Is_Easter.
                        If Is_Easter(dTime) Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If

                    Case 3 'Independence Day
                        ' A fixed-date holiday: the month and day are compared directly, with no
                        ' helper call. The year does not matter.
                        If dTime.Month = 7 And dTime.Day = 4 Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                            Return cExtra(I)
                            End If
                        End If

                    Case 4 ' Thanksgiving Day
                        ' AndAlso short-circuits, so Is_Thanksgiving is only called for dates
                        ' already known to be in November.
                        If dTime.Month = 11 AndAlso Is_Thanksgiving(dTime) Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If

                    Case 5 ' Christmas Eve

                        ' Fixed date test for 24 December. Because this slot comes before slot 6,
                        ' it is checked first on the day before 25 December.
                        If dTime.Month = 12 And dTime.Day = 24 Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If

                    Case 6 ' Christmas Day

                        ' Fixed date test for 25 December, using the same hour-window rule as the
                        ' other slots.
                        If dTime.Month = 12 And dTime.Day = 25 Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If

                    Case 7 ' New Years Eve

                        ' Fixed date test for 31 December. It is independent of slot 8, which
                        ' matches 1 January of the following year.
                        If dTime.Month = 12 And dTime.Day = 31 Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If

                    Case 8 ' New Years New Months Day
                        ' Fixed date test for 1 January. Since dTime is already shifted, the day
                        ' can begin before or after local machine midnight.
                        If dTime.Month = 1 And dTime.Day = 1 Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If
                    Case 9 ' Mardi Gras (note: These dates come from the book 1000 years of Easter. (Mardi would be the day before Ash Wednesday
                        ' There is no month guard here, so Is_MardiGras alone decides the date for
                        ' every day of the year.
                        If Is_MardiGras(dTime) Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If

                    Case 10 ' Labor Day

                        ' The September check uses AndAlso, so Is_Laborday only runs on September
                        ' dates.
                        If dTime.Month = 9 AndAlso Is_Laborday(dTime) Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then

                                Return cExtra(I)
                            End If
                        End If
                    Case 11 ' MLK
                        ' The January check uses AndAlso, so Is_MLKDay only runs on January dates.
                        ' As this is the last slot, it is only reached when slots 1 to 10 did not
                        ' return.
                        If dTime.Month = 1 AndAlso Is_MLKDay(dTime) Then
                            If dTime.Hour >= dStart(I).Hour And dTime.Hour <= dEnd(I).Hour Then
                                Return cExtra(I)
                            End If
                        End If
                End Select
            End If
        Next

        If Now.Month = 14 Then
            Select Case Now.Month
                Case 9

                    If Now.Day = 2 Then
                        Select Case Locs.Location(Selected_Location).Loc_Name
                            Case "Greeley" : Return 10
                            Case "Cheyenne" : Return 10
                            Case "Fort Collins" : Return 10
                            Case "Houston" : Return 5
                        End Select
                    End If


                    ' Labor Day
                    If Now.Day = 3 Then

                        ' Colordo Spriongs Charges 10% the one day if the call is after 6am
                        If Locs.Location(Selected_Location).Loc_Name = "Colorado Springs" Then
                            If Now.AddHours(Locs.Location(Selected_Location).TimeAdj).Hour > 6 Then Return 10
                        End If

                        Select Case Locs.Location(Selected_Location).Loc_Name
                            Case "Greeley" : Return 10
                            Case "Cheyenne" : Return 10
                            Case "Fort Collins" : Return 10
                            Case "Houston" : Return 5
                            Case "Seattle" : Return 5
                            Case "Tacoma" : Return 5
                        End Select
                    End If

                    If Now.Day = 4 Then
                        Select Case Locs.Location(Selected_Location).Loc_Name
                            Case "Colorado Springs" : Return 10
                            Case "Greeley" : Return 10
                            Case "Cheyenne" : Return 10
                            Case "Fort Collins" : Return 10
                            Case "Houston" : Return 10


                            Case "Memphis" : Return 5
                            Case "East St Tammany" : Return 5
                            Case "West St Tammany" : Return 5
                            Case "Orange County" : Return 20


                            Case "Seattle" : Return 10
                            Case "Tacoma" : Return 10

                            Case "New Orleans" : Return 10
                            Case "Baton Rouge" : Return 10


                        End Select
                    End If

                    If Now.Day = 5 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Colorado Springs" Or _
                        Locs.Location(Selected_Location).Loc_Name = "Seattle" Or _
                        Locs.Location(Selected_Location).Loc_Name = "Tacoma" Then

                            If Now.AddHours(Locs.Location(Selected_Location).TimeAdj).Hour < 7 Then Return 10
                        End If
                    End If

                Case 7
                    If Now.Day = 4 Then
                        If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then Return 5
                        Select Case Locs.Location(Selected_Location).Loc_Name
                            Case "Atlanta" : Return 10
                            Case "Lafayette" : Return 5
                            Case "Lafayette Locksmith" : Return 10
                            Case "Riverside County" : Return 10
                            Case "Boston" : Return 10
                            Case "New Orleans" : Return 10
                            Case "Baton Rouge" : Return 10
                            Case "Las Vegas" : Return 10
                            Case "Houston" : Return 20
                            Case "Knoxville" : Return 10
                            Case "Dayton" : Return 10
                            Case "Placer" : Return 10
                            Case "Sacramento" : Return 10
                            Case "Kansas City, MO" : Return 10
                            Case "Kansas City, KS" : Return 10
                        End Select

                    End If

                Case 12
                    ' christmas 
                    If Now.Day = 24 And Now.Hour > 17 Then
                        If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then Return 10
                    End If

                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then Return 10
                    End If

                    ' new years adds more charges
                    If Now.Day = 31 And Now.Hour > 17 Then
                        If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then Return 10
                    End If


                    If Now.Day = 24 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Sacramento" Then Return 10
                    End If

                    If Now.Day = 24 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Placer" Then Return 10
                    End If


                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Sacramento" Then Return 15
                    End If

                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Placer" Then Return 15
                    End If

                    If Now.Day = 31 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Sacramento" Then Return 10
                    End If
                    If Now.Day = 31 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Placer" Then Return 10
                    End If


                    ' New Years 


                    If Now.Day = 24 And Now.Hour > 4 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Dayton" Then Return 10
                    End If
                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Dayton" Then Return 10
                    End If
                    If Now.Day = 26 And Now.Hour < 12 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Dayton" Then Return 10
                    End If
                    If Now.Day = 31 And Now.Hour > 4 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Dayton" Then Return 10
                    End If


                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                    End If

                    If Now.Day = 24 And Now.Hour > 17 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                    End If

                    If Now.Day = 26 And Now.Hour < 6 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                    End If

                    If Now.Day = 31 And Now.Hour > 17 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                    End If

                    If Now.Day = 24 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Dallas" Then Return 10
                    End If
                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Dallas" Then Return 20
                    End If
                    If Now.Day = 31 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Dallas" Then Return 10
                    End If


                    If Now.Day = 24 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Fort Worth" Then Return 10
                    End If
                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Fort Worth" Then Return 20
                    End If
                    If Now.Day = 31 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Fort Worth" Then Return 10
                    End If

                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Houston" Then Return 10
                    End If

                    If Now.Day = 24 And Now.Hour > 11 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Lafayette" Then Return 10
                    End If

                    If Now.Day = 25 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Lafayette" Then Return 10
                    End If

                    If Now.Day = 31 And Now.Hour > 11 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Lafayette" Then Return 10
                    End If


                    If Now.Day = 24 Or Now.Day = 25 Or Now.Day = 31 Then
                        Select Case Locs.Location(Selected_Location).Loc_Name
                            Case "Cheyenne" : Return 20
                            Case "Greeley" : Return 20
                            Case "Fort Collins" : Return 20

                            Case "New Orleans" : Return 10
                            Case "Baton Rouge" : Return 10
                        End Select
                    End If


                Case 1

                    If Now.Day = 1 Then

                        If Now.Day = 1 Then
                            If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then Return 10
                        End If
                        If Now.Day = 1 Then
                            If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                        End If
                        If Now.Day = 2 And Now.Hour < 6 Then
                            If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                        End If


                        If Now.Day = 1 Then
                            If Locs.Location(Selected_Location).Loc_Name = "Dallas" Then Return 20
                        End If
                        If Now.Day = 1 Then
                            If Locs.Location(Selected_Location).Loc_Name = "Fort Worth" Then Return 20
                        End If
                        If Now.Day = 1 Then
                            If Locs.Location(Selected_Location).Loc_Name = "Houston" Then Return 10
                        End If

                        ' New Years 

                        Select Case Locs.Location(Selected_Location).Loc_Name
                            Case "Lafayette" : Return 10
                            Case "Sacramento" : Return 15
                            Case "Placer" : Return 15
                            Case "Cheyenne" : Return 20
                            Case "Greeley" : Return 20
                            Case "Fort Collins" : Return 20

                            Case "New Orleans" : Return 10
                            Case "Baton Rouge" : Return 10

                            Case "Dayton" : Return 10
                        End Select


                    End If

                Case 11 ' November

                    If Now.Day = 22 And Now.Hour >= 20 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                    End If
                    If Now.Day = 24 And Now.Hour < 6 Then
                        If Locs.Location(Selected_Location).Loc_Name = "Eugene" Then Return 10
                    End If

                    If Now.Day = 23 Then

                        If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then Return 10
                        If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("NJ -") > -1 Then Return 25

                        If Locs.Location(Selected_Location).Loc_Name = "Knoxville" And Now.Hour >= 6 Then Return 10

                        Select Case Locs.Location(Selected_Location).Loc_Name

                            Case "Daytona" : Return 10

                            Case "Placer" : Return 15
                            Case "Sacramento" : Return 15
                            Case "Cheyenne" : Return 20
                            Case "Greeley" : Return 20
                            Case "Fort Collins" : Return 20
                            Case "Montgomery County" : Return 20
                            Case "Riverside County" : Return 20
                            Case "Indianapolis" : Return 10


                            Case "Eugene" : Return 10

                            Case "Lafayette" : Return 10
                            Case "Lafayette Locksmith" : Return 10

                            Case "New Orleans" : Return 10
                            Case "Baton Rouge" : Return 10

                            Case "Houston" : Return 5

                            Case "Oakland County" : Return 20
                            Case "Orange County" : Return 20


                            Case "Seattle" : Return 10
                            Case "Tacoma" : Return 10

                            Case "Las Vegas" : Return 10

                            Case "Atlanta" : Return 10

                            Case "Kansas City, MO" : Return 10
                            Case "Kansas City, KS" : Return 10

                        End Select
                    End If
                Case 4

                    If Now.Day = 16 Then
                        If Locs.Location(Selected_Location).Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then Return 10
                        Select Case Locs.Location(Selected_Location).Loc_Name
                            Case "Lafayette" : Return 10
                            Case "Lafayette Locksmith" : Return 10
                            Case "Boston" : Return 10
                            Case "New Orleans" : Return 10
                            Case "Baton Rouge" : Return 10
                            Case "Las Vegas" : Return 10
                            Case "Houston" : Return 20
                            Case "Knoxville" : Return 10
                            Case "Dayton" : Return 10
                            Case "Placer" : Return 20
                            Case "Sacramento" : Return 20
                            Case "Kansas City, MO" : Return 10
                            Case "Kansas City, KS" : Return 10

                        End Select

                    End If
            End Select
        End If

        ' Reached when no enabled slot matched. A zero result means no holiday surcharge applies
        ' to the current adjusted time at the selected location.
        Return 0



    End Function

End Class
