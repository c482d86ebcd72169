' Stand-in server (TPopServer): what it keeps. Each table holds records in the client's own text
' formats, each with a key, a number (the id the client pages by), a group (master account or
' location) and the stamp of its last change; every change is written to <Data_Folder>/<table>.tbl,
' so a restart keeps it.
Imports System.Text
Imports System.Threading

Public Class Record
    Public Key As String
    Public Num As Long
    Public Group As Long
    ''' <summary>Last change, as the client's 17-digit date (yyyyMMddHHmmssfff).</summary>
    Public Stamp As String
    Public Data As String
End Class

Public Class Table
    Public ReadOnly Name As String
    Private ReadOnly File As String
    Private ReadOnly Rows As New Dictionary(Of String, Record)

    Public Sub New(name As String, folder As String)
        Me.Name = name
        File = Path.Combine(folder, name & ".tbl")
        Load()
    End Sub

    Public ReadOnly Property Exists_On_Disk As Boolean
        Get
            Return IO.File.Exists(File)
        End Get
    End Property

    Public Function All() As List(Of Record)
        SyncLock Rows
            Return Rows.Values.ToList()
        End SyncLock
    End Function

    Public Function [Get](key As String) As Record
        SyncLock Rows
            Dim r As Record = Nothing
            Rows.TryGetValue(key, r)
            Return r
        End SyncLock
    End Function

    Public Function Find(match As Func(Of Record, Boolean)) As Record
        SyncLock Rows
            Return Rows.Values.FirstOrDefault(match)
        End SyncLock
    End Function

    ''' <summary>Adds or replaces the record of this key, stamps it and writes the table.</summary>
    Public Function Put(key As String, num As Long, group As Long, data As String) As Record
        SyncLock Rows
            Dim r As New Record With {.Key = key, .Num = num, .Group = group, .Data = data, .Stamp = Stamps.Next_Stamp()}
            Rows(key) = r
            Save()
            Return r
        End SyncLock
    End Function

    Public Function Remove(key As String) As Boolean
        SyncLock Rows
            If Not Rows.Remove(key) Then Return False
            Save()
            Return True
        End SyncLock
    End Function

    ''' <summary>The next free number, above every number held.</summary>
    Public Function Next_Num(Optional start As Long = 1) As Long
        SyncLock Rows
            If Rows.Count = 0 Then Return start
            Return Math.Max(start, Rows.Values.Max(Function(r) r.Num) + 1)
        End SyncLock
    End Function

    ' One line a record: key, number, group, stamp and the record in Base64 (UTF-8), tab-separated.
    Private Sub Save()
        Dim sb As New StringBuilder
        For Each r In Rows.Values
            sb.Append(r.Key.Replace(vbTab, " ")).Append(vbTab).Append(r.Num).Append(vbTab).Append(r.Group).Append(vbTab) _
              .Append(r.Stamp).Append(vbTab).Append(Convert.ToBase64String(Encoding.UTF8.GetBytes(If(r.Data, "")))).Append(vbLf)
        Next
        Dim tmp = File & ".tmp"
        IO.File.WriteAllText(tmp, sb.ToString())
        If IO.File.Exists(File) Then IO.File.Delete(File)
        IO.File.Move(tmp, File)
    End Sub

    Private Sub Load()
        If Not IO.File.Exists(File) Then Return
        For Each line In IO.File.ReadAllLines(File)
            Dim f = line.Split(vbTab(0))
            If f.Length < 5 Then Continue For
            Dim r As New Record With {.Key = f(0), .Num = CLng(f(1)), .Group = CLng(f(2)), .Stamp = f(3),
                                      .Data = Encoding.UTF8.GetString(Convert.FromBase64String(f(4)))}
            Rows(r.Key) = r
            Stamps.Seen(r.Stamp)
        Next
    End Sub
End Class

''' <summary>The stamps of changes: the client's date format, strictly rising, so a cursor never skips a change.</summary>
Public Module Stamps
    Public Const Format As String = "yyyyMMddHHmmssfff"
    Private Last As Date = New Date(1980, 1, 1)
    Private ReadOnly Lock As New Object

    Public Function Next_Stamp() As String
        SyncLock Lock
            Dim n = Now
            n = New Date(n.Year, n.Month, n.Day, n.Hour, n.Minute, n.Second, n.Millisecond)
            If n <= Last Then n = Last.AddMilliseconds(1)
            Last = n
            Return n.ToString(Format)
        End SyncLock
    End Function

    ''' <summary>The newest change so far; what a reply gives as its date when all changes went out.</summary>
    Public Function High_Water() As String
        SyncLock Lock
            Return Last.ToString(Format)
        End SyncLock
    End Function

    Public Sub Seen(stamp As String)
        Dim d = Parse(stamp)
        SyncLock Lock
            If d > Last Then Last = d
        End SyncLock
    End Sub

    ''' <summary>A client date; anything unreadable counts as 1980 (the client's "from the start").</summary>
    Public Function Parse(s As String) As Date
        Dim d As Date
        If Not String.IsNullOrEmpty(s) AndAlso Date.TryParseExact(s.Trim, Format, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return New Date(1980, 1, 1)
    End Function
End Module

''' <summary>Every table by name, all in one data folder.</summary>
Public Module Store
    Public Data_Folder As String
    Private ReadOnly Tables As New Dictionary(Of String, Table)(StringComparer.OrdinalIgnoreCase)

    Public Sub Open(folder As String)
        Data_Folder = folder
        Directory.CreateDirectory(folder)
        SyncLock Tables
            Tables.Clear()
        End SyncLock
    End Sub

    Public Function T(name As String) As Table
        SyncLock Tables
            Dim tb As Table = Nothing
            If Not Tables.TryGetValue(name, tb) Then
                tb = New Table(name, Data_Folder)
                Tables(name) = tb
            End If
            Return tb
        End SyncLock
    End Function
End Module
