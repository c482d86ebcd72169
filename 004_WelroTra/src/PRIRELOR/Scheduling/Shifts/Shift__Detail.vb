Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Personnel

Namespace PRIRELOR
Partial Public Class Scheduling
Partial Public Class Shifts
    Public Class Shift__Detail
        Public id As Guid
        Public Title As String
        Public is_Disabled As Boolean

        Public Locations As String
        Public MA_ID As Long
        ''' <summary>
        ''' Weekday numbers are compared directly with Date.DayOfWeek, so 0 is Sunday.
        ''' </summary>
        Public Sch_Start_DoW As Integer
        Public Sch_Start_Time As TimeSpan
        Public Sch_End_DoW As Integer
        Public Sch_End_Time As TimeSpan
        Public Zones_Covered As String

        Public Tech_Assigned As String


        Private Const key_mid As String = "_bjp"
        Private Const key_end As String = "b{kda"

        Public Function Compile() As String
            Compile = ""
            Compile += id.ToString & key_mid
            Compile += Title & key_mid
            Compile += is_Disabled & key_mid
            Compile += Locations & key_mid
            Compile += Sch_Start_DoW & key_mid
            Compile += Date_TS.get_TS(Sch_Start_Time) & key_mid
            Compile += Sch_End_DoW & key_mid
            Compile += Date_TS.get_TS(Sch_End_Time) & key_mid
            Compile += Zones_Covered & key_mid
            Compile += Tech_Assigned & key_mid
            Compile += MA_ID.ToString & key_mid

            Compile += key_end
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sHeader As String = Cut(sBlock, key_end)

            id = sGuid(Cut(sHeader, key_mid))
            Title = Cut(sHeader, key_mid)
            ' These plain assignments convert the text implicitly, so a field that is not valid
            ' Boolean or Integer text throws InvalidCastException instead of defaulting.
            is_Disabled = Cut(sHeader, key_mid)
            Locations = Cut(sHeader, key_mid)
            Sch_Start_DoW = Cut(sHeader, key_mid)
            Sch_Start_Time = Date_TS.set_TS(Cut(sHeader, key_mid))
            Sch_End_DoW = Cut(sHeader, key_mid)
            Sch_End_Time = Date_TS.set_TS(Cut(sHeader, key_mid))
            Zones_Covered = Cut(sHeader, key_mid)
            Tech_Assigned = Cut(sHeader, key_mid)
            MA_ID = sLong(Cut(sHeader, key_mid))
        End Sub

        ''' <summary>
        ''' Every piece is looked up, including the empty one after a trailing star, and only
        ''' locations that are found are listed. Locations must not be Nothing.
        ''' </summary>
        Function get_Locations() As String
            Dim locs() As String = Locations.Split("*"c)
            Dim sList As String = ""
            Dim loc As Location__Detail

            For Each s As String In locs
                loc = Global.WelroTra.PRIRELOR.Location.Locations.Get_Location(sLong(s))

                If Not IsNothing(loc) Then sList += loc.Loc_Name__Full() & ", "
            Next

            If String.IsNullOrEmpty(sList) Then Return ""
            Return sList.Substring(0, sList.Length - 2)
        End Function
        ''' <summary>
        ''' The last two characters are always dropped, so the stored text must end with the
        ''' separator. Example: two zones, each followed by it, become the two names joined by a
        ''' comma and a space.
        ''' </summary>
        Function get_Zones() As String
            Dim sList As String = Zones_Covered
            sList = sList.Replace("K*@a", ", ")

            If String.IsNullOrEmpty(sList) Then Return ""
            Return sList.Substring(0, sList.Length - 2)
        End Function

        ''' <summary>
        ''' The end weekday is added in brackets only when it differs from the start weekday.
        ''' </summary>
        Function get_RangeB() As String
            If Sch_Start_DoW = Sch_End_DoW Then
                Return Date_TS.Pretty_Time(Sch_Start_Time) & " - " & Date_TS.Pretty_Time(Sch_End_Time)
            Else
                Return Date_TS.Pretty_Time(Sch_Start_Time) & " - " & Date_TS.Pretty_Time(Sch_End_Time) & " (" & Date_TS.get_DoW(Sch_End_DoW, True) & ")"
            End If
        End Function
        Function RangeB() As String
            Return get_RangeB()
        End Function
        Function get_Start() As String
            Return Date_TS.get_DoW(Sch_Start_DoW) & " " & Date_TS.Pretty_Time(Sch_Start_Time)
        End Function
        Function get_End() As String
            Return Date_TS.get_DoW(Sch_End_DoW) & " " & Date_TS.Pretty_Time(Sch_End_Time)
        End Function
        ''' <summary>
        ''' Anchors the start to d's date or the day before, and the end to d's date or the day
        ''' after, then checks d inclusively. Any other weekday gives False. Example: Fri 22:00 to
        ''' Sat 06:00 with d at Sat 03:00 gives a start of Fri 22:00 and an end of Sat 06:00:00.998,
        ''' so the result is True.
        ''' </summary>
        Friend Function is_Between(d As Date) As Boolean
            Dim Startd As Date
            Dim Endd As Date

            If d.DayOfWeek = Sch_Start_DoW Then
                Startd = New Date(d.Year, d.Month, d.Day, Sch_Start_Time.Hours, Sch_Start_Time.Minutes, Sch_Start_Time.Seconds, 0)
            ElseIf (d.DayOfWeek + 6) Mod 7 = Sch_Start_DoW Then
                Startd = New Date(d.Year, d.Month, d.Day, Sch_Start_Time.Hours, Sch_Start_Time.Minutes, Sch_Start_Time.Seconds, 0)
                Startd = Startd.AddDays(-1)
            Else
                Return False
            End If

            If d.DayOfWeek = Sch_End_DoW Then
                Endd = New Date(d.Year, d.Month, d.Day, Sch_End_Time.Hours, Sch_End_Time.Minutes, Sch_End_Time.Seconds, 998)
            ElseIf (d.DayOfWeek + 1) Mod 7 = Sch_End_DoW Then
                Endd = New Date(d.Year, d.Month, d.Day, Sch_End_Time.Hours, Sch_End_Time.Minutes, Sch_End_Time.Seconds, 998)
                Endd = Endd.AddDays(1)
            Else
                Return False
            End If


            Return d >= Startd And d <= Endd

        End Function
        ''' <summary>
        ''' Falls back to the raw id when no person matches it.
        ''' </summary>
        Friend Function get_Assigned() As String
            If String.IsNullOrEmpty(Tech_Assigned) Then Return "Empty"

            Dim tech__Detail As Personnel__Detail = Personnel.Mgr.Get_Per(Tech_Assigned)

            If IsNothing(tech__Detail) Then Return Tech_Assigned

            Return tech__Detail.get_Name__Internal()

        End Function
        Friend Function Assigned() As String
            Return get_Assigned()
        End Function

        Friend Function get_Short_Title() As String
            Return Title
        End Function
    End Class
End Class
End Class
End Namespace
