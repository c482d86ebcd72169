''' <summary>
''' Keeps arrays that run parallel to Locs.Location, with the same indexes, and uses them to issue
''' numbered reference strings for each location that restart every day. Setup_IDs must run first:
''' it sizes and fills the arrays, keeps slot 0 for names that match no location, then calls Load to
''' restore saved counters. New_ID grows the arrays for an added location, Get_ID advances a counter
''' under a lock, and Save writes name and counter pairs that Load matches back by name.
''' </summary>
Friend Class cls_Location_ID
    Public Loc_Day() As Byte
    Public Loc_ID() As Integer
    Private Loc_Adj() As Double
    Private Loc_Init() As String
    Private Loc_Name() As String
    Sub Setup_IDs()
        ReDim Loc_Day(Locs.Location.GetUpperBound(0))
        ReDim Loc_ID(Locs.Location.GetUpperBound(0))
        ReDim Loc_Adj(Locs.Location.GetUpperBound(0))
        ReDim Loc_Init(Locs.Location.GetUpperBound(0))
        ReDim Loc_Name(Locs.Location.GetUpperBound(0))
        ' Slot 0 has no location behind it, so its day, counter and offset start at zero.
        Loc_Name(0) = "Unkown"
        Loc_Init(0) = "UK"
        Dim p As Integer
        For p = 1 To Locs.Location.GetUpperBound(0)
            Loc_Day(p) = Locs.Location(p).Call_ID_Day
            Loc_ID(p) = Locs.Location(p).Call_ID
            Loc_Adj(p) = Locs.Location(p).TimeAdj
            Loc_Name(p) = Locs.Location(p).Loc_Name
            ' A blank initial falls back to the full name, so the prefix is never empty unless the
            ' name is.
            If Locs.Location(p).Loc_Initial = "" Then
                Loc_Init(p) = Locs.Location(p).Loc_Name
            Else
                Loc_Init(p) = Locs.Location(p).Loc_Initial.Replace(" ", "")
            End If
        Next p
        Load()
    End Sub
    ''' <summary>
    ''' ReDim Preserve keeps the existing entries and sets the upper bound to i, so i must be a
    ''' valid index into Locs.Location.
    ''' </summary>
    Sub New_ID(ByVal i As Integer)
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
    Function Get_ID(ByVal sLoc As String) As String
        SyncLock Me
            Dim p As Integer
            For p = 1 To Loc_Name.GetUpperBound(0)
                If Loc_Name(p) = sLoc Then Exit For
            Next p
            ' A name that is not found leaves p one past the bound, which redirects it to the
            ' shared slot 0.
            If p > Loc_Name.GetUpperBound(0) Then p = 0
            Dim d As Date = Now.AddHours(Loc_Adj(p))
            ' The reset compares only the day of month in the location's adjusted time, not the
            ' full date.
            If Loc_Day(p) <> d.Day Then
                Loc_ID(p) = 0
                Loc_Day(p) = d.Day
            End If
            Loc_ID(p) += 1
            ' With initial "NY" and a counter that was 6, the result is "NY", the two-digit year,
            ' month and day, then ".007"; past 999 the counter prints more digits.
            Get_ID = Loc_Init(p) & CStr(d.Year).Substring(2) & Format$(d.Month, "00") & Format$(d.Day, "00") & "." & Format$(Loc_ID(p), "000")
        End SyncLock
    End Function
    Sub Save()
        Dim tDat As String = ""
        For p As Integer = 1 To Loc_Name.GetUpperBound(0)
            ' Each record ends with the longer marker, whose tail is what Load splits records on.
            tDat = tDat & Loc_Name(p) & "hg95ks" & Loc_ID(p) & "hg95ksjuAfj4"
        Next p
        System.IO.File.WriteAllText("locids.dat", tDat)
    End Sub
    Sub Load()
        Dim tDat As String = ""
        If System.IO.File.Exists("locids.dat") Then
            tDat = System.IO.File.ReadAllText("locids.dat")
            While tDat <> ""
                Dim s As String = Cut(tDat, "juAfj4")
                Dim sLoc As String = Cut(s, "hg95ks")
                Dim lID As Long = sLong(Cut(s, "hg95ks"))
                For p As Integer = 1 To Loc_Name.GetUpperBound(0)
                    ' Saved names with no current location are skipped.
                    If Loc_Name(p) = sLoc Then
                        Loc_ID(p) = lID
                        Exit For
                    End If
                Next p
            End While
        End If
    End Sub
End Class
