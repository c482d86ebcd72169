Namespace PRIRELOR
''' <summary>
''' Date and time helpers, all Shared. Every comparison with "now" uses the local Now, so results
''' follow the machine clock and time zone.
''' </summary>
Public Class Date_TS
    ''' <summary>
    ''' Compares only year, day and month, so any time of day on today's date returns True.
    ''' </summary>
    Public Shared Function Is_Today(ByRef d As Date) As Boolean
        If d.Year <> Now.Year Then Return False
        If d.Day <> Now.Day Then Return False
        If d.Month <> Now.Month Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Numbers follow DayOfWeek, with Sunday as 0 and Monday as 1. Case is ignored but spaces are
    ''' not. An unrecognised name returns Nothing, which as an Integer is 0, the same value as
    ''' Sunday. A Nothing argument throws on ToUpper.
    ''' </summary>
    Public Shared Function set_DoW(s As String) As Integer
        Select Case s.ToUpper
            Case "MONDAY" : Return 1
            Case "TUESDAY" : Return 2
            Case "WEDNESDAY" : Return 3
            Case "THURSDAY" : Return 4
            Case "FRIDAY" : Return 5
            Case "SATURDAY" : Return 6
            Case "SUNDAY" : Return 0
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Counts minutes from now until value1, so only future times are shown and a past time gives
    ''' "". A unit is used only when the count is greater than it. Exactly 60 minutes prints "60
    ''' mins(s)", and 90 minutes prints "1.5 hour(s)". A month here is 43800 minutes, a twelfth of a
    ''' 365-day year, about 30.4 days.
    ''' </summary>
    Friend Shared Function Shortest_Incrament(value1 As Date) As String
            'Sometimes we need to turn a datetime into a pretty incrament size for viewing, either miniutes, hours, days, weeks, weeks or months 
            Dim i As Integer = DateDiff(DateInterval.Minute, Now, value1)
            ' Zero minutes is not caught here and falls through to "0 mins(s)", unlike the
            ' two-date overload.
            If i < 0 Then
                Return ""
            ElseIf i > 43800 Then '43800 minutes in a month
                Return Math.Round(i / 43800, 1) & " month(s)"
            ElseIf i > 10080 Then '10080 minutes in a week
                Return Math.Round(i / 10080, 1) & " week(s)"
            ElseIf i > 1440 Then '1440 minutes in a day
                Return Math.Round(i / 1440, 1) & " day(s)"
            ElseIf i > 60 Then '60 minutes in an hour
                Return Math.Round(i / 60, 1) & " hour(s)"
            Else
                Return i & " mins(s)"
            End If
    End Function
    ''' <summary>
    ''' Counts minutes from value2 to value1, with the same units and thresholds as the one-date
    ''' overload. A value1 at or before value2 gives "".
    ''' </summary>
    Friend Shared Function Shortest_Incrament(value1 As Date, value2 As Date) As String
            'Sometimes we need to turn a datetime into a pretty incrament size for viewing, either miniutes, hours, days, weeks, weeks or months 
            Dim i As Integer = DateDiff(DateInterval.Minute, value2, value1)
            If i < 0 Or i = 0 Then
                Return ""
            ElseIf i > 43800 Then '43800 minutes in a month
                Return Math.Round(i / 43800, 1) & " month(s)"
            ElseIf i > 10080 Then '10080 minutes in a week
                Return Math.Round(i / 10080, 1) & " week(s)"
            ElseIf i > 1440 Then '1440 minutes in a day
                Return Math.Round(i / 1440, 1) & " day(s)"
            ElseIf i > 60 Then '60 minutes in an hour
                Return Math.Round(i / 60, 1) & " hour(s)"
            Else
                Return i & " mins(s)"
            End If
    End Function
    Friend Shared Function get_Shortest_Incrament(value1 As Date, value2 As Date) As String
        Return Shortest_Incrament(value1, value2)
    End Function

    ''' <summary>
    ''' 11, 12 and 13 fall in the 4 to 20 range and get "th", not "st", "nd" or "rd". 0 and anything
    ''' above 31 come back as the bare number.
    ''' </summary>
    Friend Shared Function Day_Pretty(bDay As Byte) As String
        'Nobody wants the 1st number one, they all want first
        If bDay = 1 Or bDay = 21 Or bDay = 31 Then
            Return bDay & "st"
        ElseIf bDay = 2 Or bDay = 22 Then
            Return bDay & "nd"
        ElseIf bDay = 3 Or bDay = 23 Then
            Return bDay & "rd"
        ElseIf bDay > 3 And bDay < 21 Then
            Return bDay & "th"
        ElseIf bDay > 23 And bDay < 31 Then
            Return bDay & "th"
        Else
            Return bDay
        End If
    End Function
    Public Shared Function get_DoW(i As DayOfWeek) As String
        Select Case i
            Case DayOfWeek.Friday : Return "Friday"
            Case DayOfWeek.Monday : Return "Monday"
            Case DayOfWeek.Saturday : Return "Saturday"
            Case DayOfWeek.Sunday : Return "Sunday"
            Case DayOfWeek.Thursday : Return "Thursday"
            Case DayOfWeek.Tuesday : Return "Tuesday"
            Case DayOfWeek.Wednesday : Return "Wednesday"
            Case Else : Return "Unknown"
        End Select
    End Function
    ''' <summary>
    ''' v is in seconds. Above 60 it is shown in minutes with one decimal, so 90 gives "1.5 mins".
    ''' Exactly 60 stays "60.0 secs", and negative values stay in seconds.
    ''' </summary>
    Friend Shared Function Pretty_Increment(v As Decimal) As String
        If v = 0 Then
            Return ""
        ElseIf v > 60 Then
            Return (v / 60).ToString("##0.0") & " mins"
        Else
            Return (v).ToString("##0.0") & " secs"
        End If
    End Function
    ''' <summary>
    ''' initals_only is not read. Choosing this overload is what selects the three-letter names.
    ''' </summary>
    Public Shared Function get_DoW(i As DayOfWeek, initals_only As Boolean) As String
        Select Case i
            Case DayOfWeek.Friday : Return "Fri"
            Case DayOfWeek.Monday : Return "Mon"
            Case DayOfWeek.Saturday : Return "Sat"
            Case DayOfWeek.Sunday : Return "Sun"
            Case DayOfWeek.Thursday : Return "Thr"
            Case DayOfWeek.Tuesday : Return "Tue"
            Case DayOfWeek.Wednesday : Return "Wed"
            Case Else : Return "Unk"
        End Select
    End Function
    ''' <summary>
    ''' Builds the fixed 17-character form yyyyMMddHHmmssfff that set_SDT reads back. 31 March 2024
    ''' 14:05:09.007 gives "20240331140509007".
    ''' </summary>
    Shared Function get_SDT(d As Date) As String
        If IsNothing(d) Then
            Return get_SDT(#1/1/1980#)
        Else
            Return d.Year.ToString("0000") & d.Month.ToString("00") & d.Day.ToString("00") & d.Hour.ToString("00") & d.Minute.ToString("00") & d.Second.ToString("00") & d.Millisecond.ToString("000")
        End If
    End Function
    ''' <summary>
    ''' The short names of get_SDT and set_SDT.
    ''' </summary>
    Shared Function SDT(d As Date) As String
        Return get_SDT(d)
    End Function
    Shared Function SDT(s As String) As Date
        Return set_SDT(s)
    End Function
    ''' <summary>
    ''' Converts the 24-hour clock to 12-hour. Hour 0 shows as 12 AM, hour 12 as 12 PM, and 13 to 23
    ''' drop by 12, so 13:05 gives "1:05 PM". The hour is not zero-padded.
    ''' </summary>
    Public Shared Function Pretty_Time(d As Date) As String
        If d.Hour > 12 Then
            Return (d.Hour - 12) & ":" & Format(d.Minute, "00") & " PM"
        ElseIf d.Hour = 12 Then
            Return (d.Hour) & ":" & Format(d.Minute, "00") & " PM"
        ElseIf d.Hour = 0 Then
            Return "12:" & Format(d.Minute, "00") & " AM"
        Else
            Return (d.Hour) & ":" & Format(d.Minute, "00") & " AM"
        End If
    End Function
    ''' <summary>
    ''' Uses only the Hours and Minutes components, so whole days in the span are dropped. 1 day
    ''' 13:05 also gives "1:05 PM".
    ''' </summary>
    Public Shared Function Pretty_Time(ts As TimeSpan) As String
        If ts.Hours > 12 Then
            Return (ts.Hours - 12) & ":" & Format(ts.Minutes, "00") & " PM"
        ElseIf ts.Hours = 12 Then
            Return (ts.Hours) & ":" & Format(ts.Minutes, "00") & " PM"
        ElseIf ts.Hours = 0 Then
            Return "12:" & Format(ts.Minutes, "00") & " AM"
        Else
            Return (ts.Hours) & ":" & Format(ts.Minutes, "00") & " AM"
        End If
    End Function
    ''' <summary>
    ''' Reads the 17-character form written by get_SDT by fixed offsets, and characters after the
    ''' 17th are ignored. Nothing, empty or shorter input gives 1 January 1970.
    ''' </summary>
    Shared Function set_SDT(s As String) As Date
        Try
            If IsNothing(s) Then
                Return #1/1/1970#
            ElseIf s.Equals("") Then
                Return #1/1/1970#
            ElseIf s.Length < 17 Then
                Return #1/1/1970#
            Else
                ' Out-of-range parts make the DateTime constructor throw, and the Catch turns that
                ' into 1 January 1970 as well.
                Return New DateTime(sInt(s.Substring(0, 4)), sInt(s.Substring(4, 2)), sInt(s.Substring(6, 2)), sInt(s.Substring(8, 2)), sInt(s.Substring(10, 2)), sInt(s.Substring(12, 2)), sInt(s.Substring(14, 3)))
            End If
        Catch ex As Exception
            Return New Date(1970, 1, 1, 0, 0, 0, 0)
        End Try
    End Function
    ''' <summary>
    ''' Same layout as set_SDT, but short input returns the caller's default. There is no Try here,
    ''' so a 17-character string with bad parts raises to the caller.
    ''' </summary>
    Shared Function set_SDT(s As String, default_date As Date) As Date
        If IsNothing(s) Then
            Return default_date
        ElseIf s.Equals("") Then
            Return default_date
        ElseIf s.Length < 17 Then
            Return default_date
        Else
            Return New DateTime(sInt(s.Substring(0, 4)), sInt(s.Substring(4, 2)), sInt(s.Substring(6, 2)), sInt(s.Substring(8, 2)), sInt(s.Substring(10, 2)), sInt(s.Substring(12, 2)), sInt(s.Substring(14, 3)))
        End If
    End Function
    ''' <summary>
    ''' Writes hours*minutes*seconds* with a trailing star and no padding, so 1:02:03 gives
    ''' "1*2*3*". Days and milliseconds are dropped.
    ''' </summary>
    Public Shared Function get_TS(ts As TimeSpan) As String
        Return ts.Hours.ToString & "*" & ts.Minutes.ToString & "*" & ts.Seconds & "*"
    End Function
    ''' <summary>
    ''' Reads the three fields in the order get_TS writes them: hours, minutes, seconds.
    ''' </summary>
    Public Shared Function set_TS(s As String) As TimeSpan
        Dim hours As Integer = sInt(Cut(s, "*"))
        Dim mins As Integer = sInt(Cut(s, "*"))
        Dim secs As Integer = sInt(Cut(s, "*"))
        Return New TimeSpan(hours, mins, secs)
    End Function
    ''' <summary>
    ''' Returns the next Mardi Gras from now. The computed date has no time part, so once this
    ''' year's day has begun Now is already later, and next year's date is returned.
    ''' </summary>
    Shared Function get_MardiGras() As Date
        Dim easter_date As Date = When_Easter(Now.Year)
        'Mardi Gras 47 days before Easter (the fiery death of salt)
        Dim mardi_gras As Date = easter_date.AddDays(-47)
        If Now > mardi_gras Then
            easter_date = When_Easter(Now.Year + 1)
            mardi_gras = easter_date.AddDays(-47)
        End If
        Return mardi_gras
    End Function
    ''' <summary>
    ''' Only day and month are compared, against Easter in dCheck's own year. Easter 2024 on 31
    ''' March puts Mardi Gras 47 days earlier, on 13 February.
    ''' </summary>
    Shared Function Is_MardiGras(dCheck As Date) As Boolean
        Dim easter_date As Date = When_Easter(dCheck.Date.Year)
        'Mardi Gras 47 days before Easter (the fiery death of salt)
        Dim mardi_gras As Date = easter_date.AddDays(-47)
        If dCheck.Day = mardi_gras.Day And dCheck.Month = mardi_gras.Month Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same arithmetic as When_Easter, so a change to one must be made in both. Only day and month
    ''' are compared with dCheck.
    ''' </summary>
    Shared Function Is_Easter(dCheck As Date) As Boolean
        Dim day = 0
        Dim month = 0
        Dim Year As Integer = dCheck.Year
        Is_Easter = False
        Dim a As Integer = Year \ 100
        Dim b As Integer = Year Mod 100
        Dim c As Integer = (3 * (a + 25)) \ 4
        Dim d As Integer = (3 * (a + 25)) Mod 4
        Dim e As Integer = (8 * (a + 11)) \ 25
        Dim f As Integer = (5 * a + b) Mod 19
        Dim g As Integer = (19 * f + c - e) Mod 30
        Dim h As Integer = (f + 11 * g) \ 319
        Dim j As Integer = (60 * (5 - d) + b) \ 4
        Dim k As Integer = (60 * (5 - d) + b) Mod 4
        Dim m As Integer = (2 * j - k - g + h) Mod 7
        Dim n As Integer = (g - h + m + 114) \ 31
        Dim p As Integer = (g - h + m + 114) Mod 31 + 1
        day = p
        month = n
        If dCheck.Day = day And dCheck.Month = month Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Computes Easter Sunday in integer steps, where n is the month and p the day. For 2024: a=20,
    ''' b=24, c=33, d=3, e=9, f=10, g=4, h=0, j=36, k=0, m=5. Then 123 \ 31 = 3 and 123 Mod 31 + 1 =
    ''' 31, giving 31 March. Every step depends on integer division (\) and Mod, and plain / would
    ''' change the results.
    ''' </summary>
    Shared Function When_Easter(iYear As Integer) As Date
        Dim day = 0
        Dim month = 0
        Dim Year As Integer = iYear
        Dim a As Integer = Year \ 100
        Dim b As Integer = Year Mod 100
        Dim c As Integer = (3 * (a + 25)) \ 4
        Dim d As Integer = (3 * (a + 25)) Mod 4
        Dim e As Integer = (8 * (a + 11)) \ 25
        Dim f As Integer = (5 * a + b) Mod 19
        Dim g As Integer = (19 * f + c - e) Mod 30
        Dim h As Integer = (f + 11 * g) \ 319
        Dim j As Integer = (60 * (5 - d) + b) \ 4
        Dim k As Integer = (60 * (5 - d) + b) Mod 4
        Dim m As Integer = (2 * j - k - g + h) Mod 7
        Dim n As Integer = (g - h + m + 114) \ 31
        Dim p As Integer = (g - h + m + 114) Mod 31 + 1
        day = p
        month = n
        Return New Date(iYear, month, day)
    End Function
    ''' <summary>
    ''' Easter Saturday is the day before Easter Sunday, so the following day is tested against
    ''' Easter.
    ''' </summary>
    Friend Shared Function is_Easter_Sat(dCheck As Date) As Boolean
        dCheck = dCheck.AddDays(1)
        Return Is_Easter(dCheck)
    End Function
    Friend Shared Function is_Memorial_Day(dCheck As Date) As Boolean
        If dCheck.Month <> 5 Then Return False
        If dCheck.Day <= 24 Then Return False 'memorial day is always on a monday and it's the one in may 25 -31th
        Return dCheck.DayOfWeek = DayOfWeek.Monday
    End Function
    ''' <summary>
    ''' Gives the same result as Is_Laborday, but tests the 1st-to-7th day range instead of walking
    ''' the month.
    ''' </summary>
    Friend Shared Function is_Labor_Day(dCheck As Date) As Boolean
        'Labor day is the first monday in Semptember
        If dCheck.Month <> 9 Then Return False
        If dCheck.Day > 7 Then Return False 'lobar day is always on a monday and it's the one in sept 1 -7th
        Return dCheck.DayOfWeek = DayOfWeek.Monday
    End Function

    ''' <summary>
    ''' Black Friday is the day after the fourth Thursday of November. The first Thursday lies on
    ''' day 1 to 7, so adding 21 lands on day 22 to 28, and Black Friday on 23 to 29, always within
    ''' November. Only the day is compared, since the month was already checked.
    ''' </summary>
    Public Shared Function is_Black_Friday(dCheck As Date) As Boolean
        Dim dSub As Date
        If dCheck.Month <> 11 Then Return False
        dSub = New Date(dCheck.Year, 11, 1)
        'get the first thursday of november
        While dSub.DayOfWeek <> DayOfWeek.Thursday
            dSub = dSub.AddDays(1)
        End While
        'skip forward 21 days
        dSub = dSub.AddDays(21)
        'skip forward one more day
        dSub = dSub.AddDays(1)
        If dCheck.Day = dSub.Day Then Return True
        Return False
    End Function
    ''' <summary>
    ''' The fourth Thursday of November is the first Thursday plus 21 days, always on day 22 to 28.
    ''' </summary>
    Public Shared Function Is_Thanksgiving(dCheck As Date) As Boolean
        Dim dSub As Date
        If dCheck.Month <> 11 Then Return False
        dSub = New Date(dCheck.Year, 11, 1)
        'get the first thursday of november
        While dSub.DayOfWeek <> DayOfWeek.Thursday
            dSub = dSub.AddDays(1)
        End While
        'skip forward 21 days
        dSub = dSub.AddDays(21)
        If dCheck.Day = dSub.Day Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Returns the next Thanksgiving. From midnight on Thanksgiving itself Now is later than the
    ''' date, so next year's is returned.
    ''' </summary>
    Shared Function get_Thanksgiving() As Date
        Dim dSub As New Date(Now.Year, 11, 1)
        'get the first thursday of november
        While dSub.DayOfWeek <> DayOfWeek.Thursday
            dSub = dSub.AddDays(1)
        End While
        'skip forward 21 days
        dSub = dSub.AddDays(21)
        If Now > dSub Then
            dSub = New Date(Now.Year + 1, 11, 1)
            'get the first thursday of november
            While dSub.DayOfWeek <> DayOfWeek.Thursday
                dSub = dSub.AddDays(1)
            End While
            'skip forward 21 days
            dSub = dSub.AddDays(21)
        End If
        Return dSub
    End Function
    ''' <summary>
    ''' Finds the third Monday of January. Each Monday is counted before the step, so the loop stops
    ''' on the third Monday, day 15 to 21.
    ''' </summary>
    Shared Function Is_MLKDay(dCheck As Date) As Boolean
        Dim dSub As Date
        Dim iMonday = 0
        If dCheck.Month <> 1 Then Return False
        dSub = New Date(dCheck.Year, 1, 1, 0, 0, 0)
        'get the first Monday of Jan, and count Mondays
        While True
            If dSub.DayOfWeek = DayOfWeek.Monday Then iMonday += 1
            If iMonday = 3 Then Exit While Else dSub = dSub.AddDays(1)
        End While
        If dCheck.Date = dSub.Date Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Finds the first Monday of September by walking forward from the 1st, and agrees with
    ''' is_Labor_Day.
    ''' </summary>
    Shared Function Is_Laborday(dCheck As Date) As Boolean
        'Labor day is the first monday in Semptember
        If dCheck.Month <> 9 Then Return False
        Dim dSub = New Date(dCheck.Year, 9, 1, 0, 0, 0)
        While dSub.DayOfWeek <> DayOfWeek.Monday
            dSub = dSub.AddDays(1)
        End While
        If dCheck.Day = dSub.Day Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Returns midnight of the same calendar day, with Kind Unspecified whatever d had.
    ''' </summary>
    Friend Shared Function Get_Date__Time_reset(d As Date) As DateTime
        Return New Date(d.Year, d.Month, d.Day, 0, 0, 0, 0)
    End Function
    ''' <summary>
    ''' Adds the seconds to 1 January 1970 with no time-zone conversion. It then adds one hour when
    ''' that wall time falls in local daylight saving. Val reads only leading digits, so a
    ''' non-numeric string yields 0, which is 1 January 1970.
    ''' </summary>
    Public Shared Function UnixToTime(strUnixTime As String) As Date
        Dim dtUscTime As Date
        'Convert Unix to VB Time
        dtUscTime = DateAdd(DateInterval.Second, Val(strUnixTime), #1/1/1970#)
        'Adjust for DST
        If dtUscTime.IsDaylightSavingTime Then dtUscTime = DateAdd(DateInterval.Hour, 1, dtUscTime)
        Return dtUscTime
    End Function
    ''' <summary>
    ''' Removes the one hour that UnixToTime adds when the date falls in local daylight saving. It
    ''' then counts whole seconds from 1 January 1970. The date's Kind is not read and no time-zone
    ''' conversion is done.
    ''' </summary>
    Public Shared Function TimeToUnix(utcDate As DateTime) As String
        'It works by subtracting the Unix epoch of 01/01/1970 from UTC time with the result in seconds
        If utcDate.IsDaylightSavingTime Then utcDate = DateAdd(DateInterval.Hour, -1, utcDate)
        Return DateDiff(DateInterval.Second, #1/1/1970#, utcDate)
    End Function
    ''' <summary>
    ''' Matches the full English zone name exactly, case-sensitive under the default Option Compare
    ''' Binary, and unmatched names return "". Several names include bracketed markers and match
    ''' only with them. Abbreviations repeat across zones (AMT, AST, BST, CST, IST, MST, PST, SST
    ''' and others), so a result can't be mapped back to one zone. Some returns end with a space, so
    ''' trim before comparing.
    ''' </summary>
    Public Shared Function get_TimeZone_Abbreviation(tz As String) As String
        Select Case tz
            '            ABBR   Name                                        UTC Offset  Used in[1]
            Case "Australian Central Daylight Saving Time" : Return "ACDT" 'UTC+10:30    Australia
            Case "Australian Central Standard Time" : Return "ACST" 'UTC+09:30  Australia
            Case "Acre Time" : Return "ACT"
            Case "ASEAN Common Time" : Return "ACT"
            Case "Australian Central Western Standard Time" : Return "ACWST"     'UTC+08:45   
            Case "Atlantic Daylight Time" : Return "ADT"    'UTC-03             North America
            Case "Australian Eastern Daylight Saving Time" : Return "AEDT" 'UTC+11  Australia
            Case "Australian Eastern Standard Time" : Return "AEST" 'UTC+10 Australia
            Case "Australian Eastern Time" : Return "AET"
            Case "Afghanistan Time" : Return "AFT"         'UTC+04:30 
            Case "Alaska Daylight Time" : Return "AKDT"     'UTC-08     North America
            Case "Alaska Standard Time" : Return "AKST"    'UTC-09     North America
            Case "Alma-Ata Time[1]" : Return "ALMT "      'UTC+06           Kazakhstan
            Case "Amazon Summer Time" : Return "AMST"     'UTC-03	Brazil[2]
            Case "Amazon Time" : Return "AMT" 'UTC-04	Brazil
            Case "Armenia Time" : Return "AMT" 'UTC+04	Armenia[3]
            Case "Anadyr Time" : Return "ANAT " 'UTC+12	Russia[4]
            Case "Aqtobe Time" : Return "AQTT " 'UTC+05	Kazakhstan
            Case "Argentina Time" : Return "ART " 'UTC-03	Argentina
            Case "Arabia Standard Time" : Return "AST" 'UTC+03	Arabian Peninsula
            Case "Atlantic Standard Time" : Return "AST" 'UTC-04  North America
            Case "Australian Western Standard Time" : Return "AWST" 'UTC+08	Australia
            Case "Azores Summer Time" : Return "AZOST" '(UTC+00:00)	Portugal[5]
            Case "Azores Standard Time" : Return "AZOT" 'UTC-01	Portugal
            Case "Azerbaijan Time" : Return "AZT " 'UTC+04	Azerbaijan
            Case "Brunei Time" : Return "BDT " 'UTC+08	Brunei
            Case "British Indian Ocean Time" : Return "BIOT" 'UTC+06	British Indian Ocean Territory
            Case "Baker Island Time" : Return "BIT" 'UTC-12	Baker Island, Howland Island
            Case "Bolivia Time" : Return "BOT" 'UTC-04	Bolivia
            Case "Brasília Summer Time" : Return "BRST" 'UTC-02	Brazil (until 2019 )[6]
            Case "Brasília Time" : Return "BRT" 'UTC-03	Brazil
            Case "Bangladesh Standard Time" : Return "BST" 'UTC+06	Bangladesh
            Case "Bougainville Standard Time[6]" : Return "BST" 'UTC+11	Papua New Guinea
            Case "British Summer Time" : Return "BST " 'UTC+01	United Kingdom
            Case "Bhutan Time" : Return "BTT " 'UTC+06	Bhutan
            Case "Central Africa Time" : Return "CAT" 'UTC+02	Central Africa
            Case "Cocos Islands Time" : Return "CCT" 'UTC+06:30	Cocos Islands
            Case "Central Daylight Time" : Return "CDT" 'UTC-05	North America
            Case "Cuba Daylight Time" : Return "CDT" '(until 2022) UTC-04	Cuba[7]
            Case "Central European Summer Time" : Return "CEST" '(UTC+02:00)	Europe
            Case "Central European Time" : Return "CET" 'UTC+01	Europe
            Case "Chatham Daylight Time" : Return "CHADT" 'UTC+13:45	New Zealand[8]
            Case "Chatham Standard Time" : Return "CHAST" 'UTC+12:45	New Zealand[8]
            Case "Choibalsan Standard Time" : Return "CHOT" 'UTC+08	Mongolia
            Case "Choibalsan Summer Time" : Return "CHOST" 'UTC+09	Mongolia
            Case "Chamorro Standard Time" : Return "CHST" 'UTC+10	Guam, Northern Mariana Islands
            Case "Chuuk Time" : Return "CHUT" 'UTC+10	Chuuk, Federated States of Micronesia
            Case "Clipperton Island Standard Time" : Return "CIST" 'UTC-08	Clipperton Island
            Case "Central Indonesia Time" : Return "CIT" 'UTC+08	Indonesia
            Case "Cook Island Time" : Return "CKT" 'UTC-10	Cook Islands
            Case "Chile Summer Time" : Return "CLST" 'UTC-03	Chile[9]
            Case "Chile Standard Time" : Return "CLT " 'UTC-04	Chile[9]
            Case "Colombia Summer Time" : Return "COST" 'UTC-04	Colombia
            Case "Colombia Time" : Return "COT " 'UTC-05	Colombia
            Case "Central Standard Time" : Return "CST " 'UTC-06      North America
            Case "China Standard Time" : Return "CST " 'UTC+08	China
            Case "Cuba Standard Time" : Return "CST " '(until 2022) UTC-05	Cuba[7]
            Case "China Time" : Return "CT" 'UTC+08	China
            Case "Cape Verde Time" : Return "CVT " 'UTC-01	Cape Verde
            Case "Central Western Standard Time (Australia) unofficial" : Return "CWST" ' (UTC+08:45)[10]	Australia
            Case "Christmas Island Time" : Return "CXT " 'UTC+07	Christmas Island
            Case "Davis Time" : Return "DAVT" 'UTC+07	Davis, Antarctica
            Case "Dumont d'Urville Time" : Return "DDUT" 'UTC+10	Dumont d'Urville, Antarctica
            Case "AIX-specific equivalent of Central European Time[NB 1]" : Return "DFT " 'AIX	UTC+01	Europe
            Case "Easter Island Summer Time" : Return "EASST" ' (UTC-05:00) Chile[5]
            Case "Easter Island Standard Time" : Return "EAST" 'UTC-06	Chile
            Case "East Africa Time" : Return "EAT " 'UTC+03	East Africa
            Case "Eastern Caribbean Time" : Return "ECT " 'UTC-04	East Caribbean
            Case "Ecuador Time" : Return "ECT" 'UTC-05	Ecuador
            Case "Eastern Daylight Time" : Return "EDT" 'UTC-04	North America
            Case "Eastern European Summer Time" : Return "EEST" ' (UTC+03:00) Europe
            Case "Eastern European Time" : Return "EET" 'UTC+02	Europe
            Case "Eastern Greenland Summer Time" : Return "EGST" ' (UTC-00:00) Greenland[5]
            Case "Eastern Greenland Time" : Return "EGT" 'UTC-01	Greenland
            Case "Eastern Indonesian Time" : Return "EIT" 'UTC+09	Indonesia
            Case "Eastern Standard Time" : Return "EST" 'UTC-05	North America
            Case "Further-eastern European Time" : Return "FET" 'FET (UTC+03) Europe[11]
            Case "Fiji Time" : Return "FJT" 'UTC+12	Fiji
            Case "Falkland Islands Summer Time" : Return "FKST" 'UTC-03	Falkland Islands
            Case "Falkland Islands Time" : Return "FKT" 'UTC-04	Falkland Islands
            Case "Fernando de Noronha Time" : Return "FNT" 'UTC-02	Fernando de Noronha
            Case "Galápagos Time" : Return "GALT" 'UTC-06	Galápagos
            Case "Gambier Islands Time" : Return "GAMT" 'UTC-09	Gambier Islands
            Case "Georgia Standard Time" : Return "GET" 'UTC+04	Georgia
            Case "French Guiana Time" : Return "GFT" 'UTC-03	French Guiana
            Case "Gilbert Island Time" : Return "GILT" 'UTC+12	Kiribati
            Case "Gambier Island Time" : Return "GIT" 'GIT UTC-09    Gambier Islands
            Case "Greenwich Mean Time" : Return "GMT" 'UTC+00	Europe, Africa
            Case "South Georgia and the South Sandwich Islands Time" : Return "GST" 'UTC-02	South Georgia and the South Sandwich Islands
            Case "Gulf Standard Time" : Return "GST" 'UTC+04	Persian Gulf
            Case "Guyana Time" : Return "GYT" 'UTC-04	Guyana
            Case "Hawaii–Aleutian Daylight Time" : Return "HDT" 'UTC-09	United States (Aleutian Islands)
            Case "Heure Avancée d'Europe Centrale French-language name for CEST" : Return "HAEC" ' CET UTC+02
            Case "Hawaii–Aleutian Standard Time" : Return "HST" 'UTC-10	North America
            Case "Hawaiian Standard Time" : Return "HST" 'UTC-10	North Pacific
            Case "Hong Kong Time" : Return "HKT " 'UTC+08	Hong Kong
            Case "Heard and McDonald Islands Time" : Return "HMT" 'UTC+05	Heard Island and McDonald Islands
            Case "Hovd Summer Time (not used from 2017-present)" : Return "HOVST" 'UTC+08	Mongolia
            Case "Hovd Time" : Return "HOVT" 'UTC+07	Mongolia
            Case "Indochina Time" : Return "ICT " 'UTC+07	Indochina
            Case "International Day Line West time zone" : Return "IDLW" 'UTC-12	Special zone[NB 2]
            Case "Israel Daylight Time" : Return "IDT" 'UTC+03	Israel
            Case "Indian Ocean Time" : Return "IOT" 'UTC+06	Indian Ocean
            Case "Iran Daylight Time" : Return "IRDT" 'UTC+04:30 Iran[12]
            Case "Irkutsk Time" : Return "IRKT" 'UTC+08 Russia[13]
            Case "Iran Standard Time" : Return "IRST" 'UTC+03:30 Iran[12]
            Case "Indian Standard Time" : Return "IST" 'UTC+05:30 India
            Case "Irish Standard Time[8]" : Return "IST" 'IST  UTC+01	Ireland
            Case "Israel Standard Time" : Return "IST" ' UTC+02	Israel
            Case "Japan Standard Time" : Return "JST" 'UTC+09	Japan
            Case "Kaliningrad Time" : Return "KALT" 'UTC+02	Russia[14]
            Case "Kyrgyzstan Time" : Return "KGT" 'UTC+06	Kyrgyzstan
            Case "Kosrae Time" : Return "KOST" 'UTC+11	Kosrae, Federated States of Micronesia
            Case "Krasnoyarsk Time" : Return "KRAT" 'UTC+07	Russia[15]
            Case "Korea Standard Time" : Return "KST" 'UTC+09	Korea
            Case "Lord Howe Standard Time" : Return "LHST" 'UTC+10:30	Australia
            Case "Lord Howe Summer Time" : Return "LHST" 'UTC+11 Australia
            Case "Line Islands Time" : Return "LINT" 'UTC+14	Kiribati
            Case "Magadan Time" : Return "MAGT" ' UTC+11	Russia[16]
            Case "Marquesas Islands Time" : Return "MART" 'UTC-09:30	French Polynesia
            Case "Mawson Station Time" : Return "MAWT" 'UTC+05	Mawson, Antarctica
            Case "Mountain Daylight Time" : Return "MDT" 'UTC-06	North America
            Case "Middle European Time Same zone as CET" : Return "MET" ' UTC+01
            Case "Middle European Summer Time Same zone as CEST" : Return "MEST" ' UTC+02
            Case "Marshall Islands Time" : Return "MHT" 'UTC+12	Marshall Islands
            Case "Macquarie Island Station Time" : Return "MIST" 'UTC+11	Macquarie Island, Antarctica
            Case "Myanmar Standard Time" : Return "MMT" 'UTC+06:30	Myanmar
            Case "Moscow Time" : Return "MSK" 'UTC+03	Russia[17]
            Case "Malaysia Standard Time" : Return "MST" 'UTC+08	Malaysia
            Case "Mountain Standard Time" : Return "MST" 'UTC-07	North America
            Case "US Mountain Standard Time" : Return "MST" 'UTC-07	North America
            Case "Mauritius Time" : Return "MUT" 'UTC+04	Mauritius
            Case "Maldives Time" : Return "MVT" 'UTC+05	Maldives
            Case "Malaysia Time" : Return "MYT" 'UTC+08	Malaysia
            Case "New Caledonia Time" : Return "NCT" 'UTC+11	New Caledonia
            Case "Newfoundland Daylight Time" : Return "NDT" 'UTC-02:30	Newfoundland
            Case "Norfolk Island Time" : Return "NFT" 'UTC+11:30	Norfolk Island
            Case "Novosibirsk Time [9]" : Return "NOVT" 'UTC+07	Russia[18]
            Case "Nepal Time" : Return "NPT" 'UTC+05:45	Nepal
            Case "Newfoundland Standard Time" : Return "NST" 'UTC-03:30	Newfoundland
            Case "Newfoundland Time" : Return "NT" 'UTC-03:30	Newfoundland
            Case "Niue Time" : Return "NUT" 'UTC-11	Niue
            Case "New Zealand Daylight Time" : Return "NZDT" 'UTC+13	New Zealand
            Case "New Zealand Standard Time" : Return "NZST" 'UTC+12	New Zealand
            Case "Omsk Time" : Return "OMST" 'UTC+06	Russia[19]
            Case "Oral Time" : Return "ORAT" 'UTC+05	Kazakhstan
            Case "Pacific Daylight Time" : Return "PDT" 'UTC-07	North America
            Case "Peru Time" : Return "PET" 'UTC-05	Peru
            Case "Kamchatka Time" : Return "PETT" 'UTC+12	Russia[20]
            Case "Papua New Guinea Time" : Return "PGT" 'UTC+10	Papua New Guinea
            Case "Phoenix Island Time" : Return "PHOT" 'UTC+13	Kiribati
            Case "Philippine Time" : Return "PHT" 'UTC+08	Philippines
            Case "Pakistan Standard Time" : Return "PKT" 'UTC+05	Pakistan
            Case "Saint Pierre and Miquelon Daylight Time" : Return "PMDT" 'UTC-02	Saint Pierre and Miquelon
            Case "Saint Pierre and Miquelon Standard Time" : Return "PMST" 'UTC-03	Saint Pierre and Miquelon
            Case "Pohnpei Standard Time" : Return "PONT" 'UTC+11	Ponhpei, Federated States of Micronesia
            Case "Pacific Standard Time" : Return "PST" 'UTC-08	North America
            Case "Philippine Standard Time" : Return "PST" 'UTC+08	Philippines
            Case "Paraguay Summer Time[10]" : Return "PYST" 'UTC-03	Paraguay
            Case "Paraguay Time[11]" : Return "PYT" 'UTC-04	Paraguay
            Case "Réunion Time" : Return "RET" 'UTC+04	Réunion
            Case "Rothera Research Station Time" : Return "ROTT" 'UTC-03	Rothera, Antarctica
            Case "Sakhalin Island Time" : Return "SAKT" 'UTC+11	Russia
            Case "Samara Time" : Return "SAMT" 'UTC+04	Russia[21]
            Case "South African Standard Time" : Return "SAST" 'UTC+02	South Africa
            Case "Solomon Islands Time" : Return "SBT" 'UTC+11	Solomon Islands
            Case "Seychelles Time" : Return "EVRIVIK" 'UTC+04	Seychelles
            Case "Samoa Daylight Time" : Return "SDT" 'UTC-10	American Samoa
            Case "Singapore Time" : Return "SGT" 'UTC+08 Singapore
            Case "Sri Lanka Standard Time" : Return "SLST" 'UTC+05:30	Sri Lanka
            Case "Srednekolymsk Time" : Return "SRET" 'UTC+11	Russia[22]
            Case "Suriname Time" : Return "SRT" 'UTC-03	Suriname
            Case "Samoa Standard Time" : Return "SST" 'UTC-11	Samoa
            Case "Singapore Standard Time" : Return "SST" 'UTC+08	Singapore
            Case "Showa Station Time" : Return "SYOT" 'UTC+03	Showa, Antarctica
            Case "Tahiti Time" : Return "TAHT" 'UTC-10	Tahiti
            Case "Thailand Standard Time" : Return "THA" 'UTC+07	Thailand
            Case "French Southern and Antarctic Time[12]" : Return "TFT" 'UTC+05	French Southern and Antarctic Lands
            Case "Tajikistan Time" : Return "TJT" 'UTC+05	Tajikistan
            Case "Tokelau Time" : Return "TKT" 'UTC+13	Tokelau
            Case "Timor Leste Time" : Return "TLT" 'UTC+09	Timor-Leste
            Case "Turkmenistan Time" : Return "TMT" 'UTC+05	Turkmenistan
            Case "Turkey Time" : Return "TRT" 'UTC+03	Turkey
            Case "Tonga Time" : Return "TOT" 'UTC+13	Tonga
            Case "Tuvalu Time" : Return "TVT" 'UTC+12	Tuvalu
            Case "Ulaanbaatar Summer Time" : Return "ULAST" 'UTC+09	Mongolia
            Case "Ulaanbaatar Standard Time" : Return "ULAT" 'UTC+08	Mongolia
            Case "Coordinated Universal Time" : Return "UTC" 'UTC±00	Coordinated Universal Time
            Case "Uruguay Summer Time" : Return "UYST" 'UTC-02	Uruguay
            Case "Uruguay Standard Time" : Return "UYT" 'UTC-03	Uruguay
            Case "Uzbekistan Time" : Return "UZT" 'UTC+05	Uzbekistan
            Case "Venezuelan Standard Time" : Return "VET" 'UTC-04	Venezuela
            Case "Vladivostok Time" : Return "VLAT" 'UTC+10	Russia[23]
            Case "Volgograd Time" : Return "VOLT" 'UTC+04	Russia[24]
            Case "Vostok Station Time" : Return "VOST" 'UTC+06	Vostok, Antarctica
            Case "Vanuatu Time" : Return "VUT" 'UTC+11	Vanuatu
            Case "Wake Island Time" : Return "WAKT" 'UTC+12	Wake Island
            Case "West Africa Summer Time" : Return "WAST" 'UTC+02	West Africa
            Case "West Africa Time" : Return "WAT" 'UTC+01	West Africa
            Case "Western European Summer Time" : Return "WEST" '(UTC+01:00)	Europe and Atlantic
            Case "Western European Time" : Return "WET" 'UTC±00	Europe and Atlantic
            Case "Western Indonesian Time" : Return "WIT" 'UTC+07	Indonesia
            Case "West Greenland Summer Time[13]" : Return "WGST" 'UTC-02	Greenland
            Case "West Greenland Time[14]" : Return "WGT" 'UTC-03	Greenland
            Case "Western Standard Time" : Return "WST" 'UTC+08	Australia
            Case "Yakutsk Time" : Return "YAKT" 'UTC+09	Russia[25]
            Case "Yekaterinburg Time" : Return "YEKT" 'UTC+05	Russia[26]
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Shows secs in the largest unit it reaches, minutes, hours or days, with at most one decimal.
    ''' The unit letters in the format strings are copied literally. 90 gives "1.5m", 7200 gives
    ''' "2h" and 129600 gives "1.5d".
    ''' </summary>
    Friend Shared Function Short_Pretty(secs As Long) As String
        Dim m As Decimal
        Dim h As Decimal
        m = secs / 60
        'return as miniutes and decimal part
        If m < 60 Then
            Return m.ToString("#0.#m")
        Else
            h = m / 60
            If h < 24 Then
                'under a day, return as hours and decimal part
                Return h.ToString("#0.#h")
            Else
                'over a day, return as days and decimal part
                Return (h / 24).ToString("#0.#d")
            End If
        End If
    End Function
End Class
End Namespace
