Namespace PRIRELOR.Shifts
Public Class Shift__Detail
    Public id As Guid
    Public Title As String
    Public is_Disabled As Boolean
    Public Locations As String                  '*-delimited list of allowed locations
    Public MA_ID As Long

    Public Sch_Start_DoW As Integer             '0 is Sunday - 6 is Saturday
    Public Sch_Start_Time As TimeSpan
    Public Sch_End_DoW As Integer
    Public Sch_End_Time As TimeSpan
    Public Zones_Covered As String              'Comma-delimited Strings
    Public Tech_Assigned As Guid

    Const key_mid As String = "_bjp"
    Const key_end As String = "b{kda"

    Public Function Compile() As String
        'Called to pack all the information within this object into a BLOCK, suitable for network transmission

        Return "" & id.ToString & key_mid & Title & key_mid & is_Disabled & key_mid & Locations & key_mid & Sch_Start_DoW & key_mid & _
            Date_TS.get_TS(Sch_Start_Time) & key_mid & Sch_End_DoW & key_mid & Date_TS.get_TS(Sch_End_Time) & key_mid & _
            Zones_Covered & key_mid & Tech_Assigned.ToString & key_mid & MA_ID.ToString & key_mid & key_end
    End Function
    Public Sub DeCompile(ByRef sBlock As String)
        'Called to extract details from a network trasmission and populate the fields for this object

        Dim sFullBLock As String = Cut(sBlock, key_end)

        id = sGuid(Cut(sFullBLock, key_mid))
        Title = Cut(sFullBLock, key_mid)
        ' Text written by Compile, such as "False" or "5", is turned back into a value by implicit
        ' string conversion, here and for the day fields below.
        is_Disabled = Cut(sFullBLock, key_mid)
        Locations = Cut(sFullBLock, key_mid)
        Sch_Start_DoW = Cut(sFullBLock, key_mid)
        Sch_Start_Time = Date_TS.set_TS(Cut(sFullBLock, key_mid))
        Sch_End_DoW = Cut(sFullBLock, key_mid)
        Sch_End_Time = Date_TS.set_TS(Cut(sFullBLock, key_mid))
        Zones_Covered = Cut(sFullBLock, key_mid)
        Tech_Assigned = sGuid(Cut(sFullBLock, key_mid))
        MA_ID = sLong(Cut(sFullBLock, key_mid))
    End Sub

    Public Function get_Locations() As String
        'Array
        Dim sList As String() = Locations.Split("*"c)
        Dim Loc As IDSS.Location.Location__Detail
        'String
        Dim sOutput As String = ""

        For Each S In sList
            ' Each *-separated entry is read as a number and looked up. Entries with no matching
            ' location are skipped, so the output can list fewer names than the stored list.
            Loc = Global.WelroTra.PRIRELOR.Locations.Get_Location(sLong(S))

            If Not IsNothing(Loc) Then sOutput &= Loc.Loc_Name__Full & ", "
        Next

        If String.IsNullOrEmpty(sOutput) Then Return ""

        ' Drops the trailing ", " left by the loop, so "Depot, Airport, " becomes "Depot,
        ' Airport".
        Return sOutput.Substring(0, sOutput.Length - 2)
    End Function
    Public Function get_Zones() As String
        'String
        Dim sOutput As String = Zones_Covered

        sOutput = sOutput.Replace("K*@a", ", ")

        If String.IsNullOrEmpty(sOutput) Then Return ""

        ' Each zone is stored followed by the marker, so "AK*@aBK*@a" becomes "A, B, " and
        ' trimming two characters gives "A, B".
        Return sOutput.Substring(0, sOutput.Length - 2)
    End Function

    Public Function get_RangeB() As String
        ' A shift that ends on another day, such as Friday 22:00 to Saturday 06:00, gets the end
        ' day appended in brackets.
        If Sch_Start_DoW = Sch_End_DoW Then
            Return Date_TS.Pretty_Time(Sch_Start_Time) & " - " & Date_TS.Pretty_Time(Sch_End_Time)
        Else
            Return Date_TS.Pretty_Time(Sch_Start_Time) & " - " & Date_TS.Pretty_Time(Sch_End_Time) & " (" & Date_TS.get_DoW(Sch_End_DoW, True) & ")"
        End If
    End Function
    Public Function get_Start() As String
        Return Date_TS.get_DoW(Sch_Start_DoW) & " " & Date_TS.Pretty_Time(Sch_Start_Time)
    End Function
    Public Function get_End() As String
        Return Date_TS.get_DoW(Sch_End_DoW) & " " & Date_TS.Pretty_Time(Sch_End_Time)
    End Function

End Class
End Namespace
