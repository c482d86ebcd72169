' Holds one zone's service restrictions (blocked flags, ETA and price adjustments, a message and
' two daily time windows) and serializes them as a record of '*'-terminated fields. Export writes
' the fields in a fixed order, and Import reads them back in that same order from the front of its
' ByRef string. A caller can therefore read several records in turn, as Import_Settings does. Time
' windows keep only the time of day, pinned to a fixed day.
Namespace PRIRELOR.Mapping
Public Class Zone_Settings__Detail

    Public Title As String
    Public ETA_Adj As String
    Public Price_Adj As String

    Public No_Account As Boolean
    Public No_Public As Boolean
    Public No_Locksmith As Boolean
    Public No_Pick As Boolean

    Public No_LS_Range As Boolean
    ''' <summary>
    ''' A start and end of 11:00 is the "no window" value. Export writes "11:00-11:00" when the
    ''' range flag is off, and Import turns that text, or a blank, back into a switched-off flag.
    ''' </summary>
    Public No_LS_Range__Start As New Date(2000, 1, 1, 11, 0, 0, 0)
    Public No_LS_Range__End As New Date(2000, 1, 1, 11, 0, 0, 0)

    Public No_Public_Range As Boolean
    Public No_Public_Range__Start As New Date(2000, 1, 1, 11, 0, 0, 0)
    Public No_Public_Range__End As New Date(2000, 1, 1, 11, 0, 0, 0)

    Public Message As String

    Public Sub Decompile()

    End Sub
    Public Function Export() As String
        Dim s As String = ""
        s += Title & "*"

        ' Flags are written inverted: "N" means the No_ flag is True and "Y" means False. Import
        ' reads any text other than "N" as False.
        s += IIf(No_Account, "N", "Y") & "*"
        s += IIf(No_Public, "N", "Y") & "*"
        s += IIf(No_Locksmith, "N", "Y") & "*"

        s += ETA_Adj & "*"
        s += Price_Adj & "*"
        s += Message & "*"

        If No_Public_Range = False Then
            s += "11:00-11:00*"
        Else
            ' Only the time of day is written, with the hour unpadded and the minutes as two
            ' digits. For example, 9:05 to 17:30 gives "9:05-17:30*".
            s += No_Public_Range__Start.Hour & ":" & No_Public_Range__Start.Minute.ToString("00") & "-" & No_Public_Range__End.Hour & ":" & No_Public_Range__End.Minute.ToString("00") & "*"
        End If
        If No_LS_Range = False Then
            s += "11:00-11:00*"
        Else
            s += No_LS_Range__Start.Hour & ":" & No_LS_Range__Start.Minute.ToString("00") & "-" & No_LS_Range__End.Hour & ":" & No_LS_Range__End.Minute.ToString("00") & "*"
        End If

        s += IIf(No_Pick, "N", "Y") & "*"

        ' Three empty trailing fields hold the places of the message, release and expire times
        ' that Import skips, keeping every record at 13 star-terminated fields.
        s += "*"
        s += "*"
        s += "*"
        Return s
    End Function
    Public Sub Import(ByRef s As String)
        Title = CutIt(s, "*")
        Dim chk_s As String
        chk_s = CutIt(s, "*")
        No_Account = IIf(chk_s = "N", True, False)
        chk_s = CutIt(s, "*")
        No_Public = IIf(chk_s = "N", True, False)
        chk_s = CutIt(s, "*")
        No_Locksmith = IIf(chk_s = "N", True, False)

        ETA_Adj = CutIt(s, "*")
        Price_Adj = CutIt(s, "*")
        Message = CutIt(s, "*")
        chk_s = CutIt(s, "*")
        ' A window whose start and end are both 11:00 cannot survive a round trip: it is read back
        ' with the flag off.
        If chk_s = "" Or chk_s = "11:00-11:00" Then
            No_Public_Range = False
        Else
            No_Public_Range = True
            ' The fixed date prefix only makes the time parseable. Date.TryParse uses the current
            ' culture, and a failed parse sets the field to Date.MinValue.
            Date.TryParse("1/1/2000 " & Cut(chk_s, "-"), No_Public_Range__Start)
            Date.TryParse("1/1/2000 " & Cut(chk_s, "-"), No_Public_Range__End)
        End If
        chk_s = CutIt(s, "*")
        If chk_s = "" Or chk_s = "11:00-11:00" Then
            No_LS_Range = False
        Else
            No_LS_Range = True
            Date.TryParse("1/1/2000 " & Cut(chk_s, "-"), No_LS_Range__Start)
            Date.TryParse("1/1/2000 " & Cut(chk_s, "-"), No_LS_Range__End)
        End If

        chk_s = CutIt(s, "*")
        No_Pick = IIf(chk_s = "N", True, False)

        CutIt(s, "*") 'msg time
        CutIt(s, "*") 'release time
        CutIt(s, "*") 'expire time
    End Sub

End Class
End Namespace
