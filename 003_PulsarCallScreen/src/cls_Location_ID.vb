''' <summary>
''' Issues per-location call IDs made of the location's initials, the local date as yymmdd, a dot
''' and a daily counter. Location data is copied from Locs.Location into parallel arrays by index,
''' and index 0 stands for an unknown location. Setup_IDs must run before Get_ID, and it reloads
''' saved counters from locids.dat. New_ID extends the arrays when one location is added. Save
''' writes each location's name and counter back to that file.
''' </summary>
Friend Class cls_Location_ID
    Public Loc_Day() As Byte
    Public Loc_ID() As Integer
    Private Loc_Adj() As Double
    Private Loc_Init() As String
    Private Loc_Name() As String

    Public Sub Setup_IDs()
        ReDim Loc_Day(Locs.Location.GetUpperBound(0))
        ReDim Loc_ID(Locs.Location.GetUpperBound(0))
        ReDim Loc_Adj(Locs.Location.GetUpperBound(0))
        ReDim Loc_Init(Locs.Location.GetUpperBound(0))
        ReDim Loc_Name(Locs.Location.GetUpperBound(0))

        ' Slot 0 is the fallback Get_ID uses when a name matches no location.
        Loc_Name(0) = "Unkown"
        Loc_Init(0) = "UK"

        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            Loc_Day(i) = Locs.Location(i).Call_ID_Day
            Loc_ID(i) = Locs.Location(i).Call_ID
            Loc_Adj(i) = Locs.Location(i).TimeAdj
            Loc_Name(i) = Locs.Location(i).Loc_Name

            ' Spaces are stripped from the initials because they begin every ID; a location with
            ' no initials uses its full name.
            If Locs.Location(i).Loc_Initial = "" Then
                Loc_Init(i) = Locs.Location(i).Loc_Name
            Else
                Loc_Init(i) = Locs.Location(i).Loc_Initial.Replace(" ", "")
            End If
        Next

        Load()
    End Sub

    Public Sub New_ID(ByVal i As Integer)
        ReDim Preserve Loc_Day(i)
        ReDim Preserve Loc_ID(i)
        ReDim Preserve Loc_Adj(i)
        ReDim Preserve Loc_Init(i)
        ReDim Preserve Loc_Name(i)

        Loc_Day(i) = Locs.Location(i).Call_ID_Day
        Loc_ID(i) = Locs.Location(i).Call_ID
        Loc_Adj(i) = Locs.Location(i).TimeAdj
        Loc_Name(i) = Locs.Location(i).Loc_Name

        If Locs.Location(i).Loc_Initial = "" Then
            Loc_Init(i) = Locs.Location(i).Loc_Name
        Else
            Loc_Init(i) = Locs.Location(i).Loc_Initial.Replace(" ", "")
        End If
    End Sub

    Public Function Get_ID(ByVal sLoc As String) As String
        ' The lock keeps two callers from taking the same counter value.
        SyncLock Me
            Dim Loc As Integer, d As Date

            For Loc = 1 To Loc_Name.GetUpperBound(0)
                If Loc_Name(Loc) = sLoc Then Exit For
            Next

            ' When nothing matches, the loop leaves Loc one past the end, so this maps it to slot
            ' 0.
            If Loc > Loc_Name.GetUpperBound(0) Then Loc = 0

            ' The day is taken in the location's own time using its hour offset, and only the day
            ' of the month is compared, so the counter restarts whenever that number changes.
            d = Now.AddHours(Loc_Adj(Loc))
            If Loc_Day(Loc) <> d.Day Then
                Loc_ID(Loc) = 0
                Loc_Day(Loc) = d.Day
            End If

            Loc_ID(Loc) += 1
            ' Initials "AB" on the seventh call of the day give "AB", then yymmdd, then ".007".
            Get_ID = Loc_Init(Loc) & CStr(d.Year).Substring(2) & Format(d.Month, "00") & Format(d.Day, "00") & "." & Format(Loc_ID(Loc), "000")
        End SyncLock
    End Function

    Public Sub Save()
        Dim str As String = ""

        For i = 1 To Loc_Name.GetUpperBound(0)
            str &= Loc_Name(i) & "hg95ks" & CStr(Loc_ID(i)) & "hg95ksjuAfj4"
        Next

        ' locids.dat is a relative path, so it resolves against the current working directory.
        IO.File.WriteAllText("locids.dat", str)
    End Sub

    Public Sub Load()
        Dim str As String = "", str1 As String, l As Long

        If Not IO.File.Exists("locids.dat") Then Exit Sub


        str = IO.File.ReadAllText("locids.dat")

        ' Each record's counter is matched to a location by name; names with no match are ignored.
        ' Loc_Day is not restored here.
        While str <> ""
            str1 = Cut(str, "juAfj4")
            Dim sName As String = Cut(str1, "hg95ks")     'Name
            l = sLong(Cut(str1, "hg95ks"))     'ID

            For i = 1 To Loc_Name.GetUpperBound(0)
                If Loc_Name(i) = sName Then
                    Loc_ID(i) = l
                    Exit For
                End If
            Next
        End While
    End Sub
End Class
