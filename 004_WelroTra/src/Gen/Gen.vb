' Shared helpers used across the program. They map role titles and job-status codes to and from
' display labels, and build timestamp and random-suffixed ID strings. They also write text,
' length-prefixed strings and XML to files, copy ListViews, and parse loose strings into numbers,
' booleans and dates. ListView column layout is saved as repeating "index<displayIndex<width<"
' groups: ListView__ColumnReordered and ListView__ColumnWidthChanged produce that text, and
' ListView__Column_Set_Order reads it back. No state is shared except the VB random generator that
' the ID functions draw from.
Imports System.IO
Imports System.Xml.Serialization

Namespace Gen
Public Module Gen
    ''' <summary>
    ''' Members without an explicit value take the previous value plus one, so Navigator is 11,
    ''' Locksmith 21, Supervisor 31, Accountant 32 and Dispatch_Manager 33.
    ''' </summary>
    Public Enum Titles As Integer
        Dispatcher = 10
        Navigator
        Tech = 20
        Locksmith
        Assitant_Supervisor = 29
        Field_Manager = 30
        Supervisor
        Accountant
        Dispatch_Manager
        Owner = 90
        Admin = 99
        Administrator = 100
    End Enum
    ''' <summary>
    ''' Takes a Byte, so every title value up to Administrator (100) fits; any code not in Titles
    ''' returns an empty string.
    ''' </summary>
    Public Function Get_Title(bTitle As Byte) As String
        Select Case bTitle
            Case Titles.Dispatcher : Return "Dispatcher"
            Case Titles.Navigator : Return "Navigator"
            Case Titles.Tech : Return "Tech"
            Case Titles.Locksmith : Return "Locksmith"
            Case Titles.Assitant_Supervisor : Return "Assitant Supervisor"
            Case Titles.Field_Manager : Return "Field Manager"
            Case Titles.Supervisor : Return "Supervisor"
            Case Titles.Accountant : Return "Accountant"
            Case Titles.Dispatch_Manager : Return "Dispatch Manager"
            Case Titles.Owner : Return "Owner"
            Case Titles.Admin : Return "Admin"
            Case Titles.Administrator : Return "Administrator"
            Case Else : Return ""
        End Select
    End Function
    Public Function Get_Now() As String
        ' Produces MMddyyyy-HHmmss-ffff from the local clock, for example 03152024-140705-0042 at
        ' 14:07:05.042 on 15 March 2024. Now is read separately for each part, so parts can
        ' straddle a tick.
        Return Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Year, "0000") & "-" & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00") & "-" & Format(Now.Millisecond, "0000")
    End Function

    Public Sub Output_This_Text(ByRef Data As String, ByVal Path As String)
        'Add writing command
        Try
            ' FileMode.Create truncates an existing file, so the previous content is always
            ' replaced. Any exception is rethrown unchanged to the caller.
            Dim File As New FileStream(Path, FileMode.Create)
            Dim sw As New StreamWriter(File) 'create a text writer for the file
            sw.Write(Data) 'write the file
            sw.Close() 'close the system
        Catch
            Throw
        End Try
    End Sub
    Public Sub Output_This(ByRef Data As String, ByVal Path As String)
        'Add writing command
        Try
            Dim File As New FileStream(Path, FileMode.Create)
            Dim bw As New BinaryWriter(File) 'create a binary writer for the file
            ' BinaryWriter writes a length prefix before the UTF-8 text, so this file is not plain
            ' text. Use Output_This_Text for that. Errors are passed to the caller in both.
            bw.Write(Data) 'write the file
            bw.Close() 'close the system
        Catch
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Builds a one-line log entry: local time, exception source, "|" and the caller's title, the
    ''' message in angle brackets, then the stack trace.
    ''' </summary>
    Public Function Get_Ex(ByVal Ex As Exception, ByVal Title As String) As String
        Return Now & " " & Ex.Source & "|" & Title & " <" & Ex.Message & "> " & Ex.StackTrace
    End Function
    Public Function Day_Pretty(ByVal bDay As Byte) As String
        ' Adds an English ordinal suffix to days 1 to 31, so 21 gives "21st" and 12 gives "12th".
        ' 0 and values above 31 come back as bare digits.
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
    ''' <summary>
    ''' Codes 13 to 17, 19 and 22 to 39 fall to Case Else and give an empty string, like any other
    ''' unlisted code.
    ''' </summary>
    Public Function GetStatus(ByVal bStatNum As Byte) As String
        Select Case bStatNum
            Case 0 : Return "Dispatched"
            Case 1 : Return "Accepted"
            Case 2 : Return "Enroute"
            Case 3 : Return "On Site"
            Case 4 : Return "Completed"
            Case 5 : Return "Canceled"
            Case 6 : Return "GOA"
            Case 7 : Return "Void"
            Case 8 : Return "Quote"
            Case 9 : Return "NO Pay"
            Case 10 : Return "GOA/NO Pay"
            Case 11 : Return "Repair Fee"
            Case 12 : Return "Message"
            Case 20 : Return "Scheduled"
            Case 21 : Return "Call Req"
            Case 18 : Return "Direct"
            Case 40 : Return "Server Completed" 'doesn't exist here only in server
            Case Else : Return ""
        End Select
    End Function
    Public Function GetStatus_Num(ByVal sStatName As String) As Byte
        ' The match is exact and case-sensitive. A name not listed, including "Message" and
        ' "Server Completed", leaves the function without a Return and so yields Byte's default 0,
        ' the same value as "Dispatched".
        Select Case sStatName
            Case "Dispatched" : Return 0
            Case "Accepted" : Return 1
            Case "Enroute" : Return 2
            Case "On Site" : Return 3
            Case "Completed" : Return 4
            Case "Canceled" : Return 5
            Case "GOA" : Return 6
            Case "Void" : Return 7
            Case "Quote" : Return 8
            Case "NO Pay" : Return 9
            Case "GOA/NO Pay" : Return 10
            Case "Repair Fee" : Return 11
            Case "Scheduled" : Return 20
            Case "Call Req" : Return 21
            Case "Direct" : Return 18
        End Select
    End Function
    'new version: status 6 is named GOA/Dead Call
    Public Function GetStatus_v2(ByVal bStatNum As Byte) As String
        Select Case bStatNum
            Case 0 : Return "Dispatched"
            Case 1 : Return "Accepted"
            Case 2 : Return "Enroute"
            Case 3 : Return "On Site"
            Case 4 : Return "Completed"
            Case 5 : Return "Canceled"
            Case 6 : Return "GOA/Dead Call"
            Case 7 : Return "Void"
            Case 8 : Return "Quote"
            Case 9 : Return "NO Pay"
            Case 10 : Return "GOA/NO Pay"
            Case 11 : Return "Repair Fee"
            Case 12 : Return "Message"
            Case 20 : Return "Scheduled"
            Case 21 : Return "Call Req"
            Case 18 : Return "Direct"
            Case 40 : Return "Server Completed" 'doesn't exist here only in server
            Case Else : Return ""
        End Select
    End Function
    Public Function GetStatus_Num_v2(ByVal sStatName As String) As Byte
        ' Only "GOA/Dead Call" maps to 6 here, so the plain "GOA" label from GetStatus falls
        ' through and yields 0.
        Select Case sStatName
            Case "Dispatched" : Return 0
            Case "Accepted" : Return 1
            Case "Enroute" : Return 2
            Case "On Site" : Return 3
            Case "Completed" : Return 4
            Case "Canceled" : Return 5
            Case "GOA/Dead Call" : Return 6
            Case "Void" : Return 7
            Case "Quote" : Return 8
            Case "NO Pay" : Return 9
            Case "GOA/NO Pay" : Return 10
            Case "Repair Fee" : Return 11
            Case "Scheduled" : Return 20
            Case "Call Req" : Return 21
            Case "Direct" : Return 18
        End Select
    End Function
    Public Sub Duplicate_Listview(ByRef lvOLD As ListView, ByRef lvNew As ListView)
        Dim I As Int32

        'Columns
        For I = 0 To lvOLD.Columns.Count - 1 'set up columns
            ' Columns keep their text, width and alignment. Each item is cloned rather than
            ' shared, because a ListViewItem can belong to only one ListView at a time.
            lvNew.Columns.Add(lvOLD.Columns.Item(I).Text, lvOLD.Columns.Item(I).Width, lvOLD.Columns.Item(I).TextAlign)
        Next I

        'Listitems
        For I = 0 To lvOLD.Items.Count - 1
            lvNew.Items.Add(lvOLD.Items.Item(I).Clone)
        Next I
    End Sub
    ''' <summary>
    ''' Copies like the overload above but drops column iIgnore_Col from both headers and rows. Each
    ''' row is rebuilt from subitem text only, so item-level properties are not carried over.
    ''' </summary>
    Public Sub Duplicate_Listview(ByRef lvOLD As ListView, ByRef lvNew As ListView, ByVal iIgnore_Col As Int32)
        Dim I As Int32
        Dim J As Int32
        Dim lvSubItem As ListViewItem
        Dim iAdj As Int32 'used to see when to "Add" an item vs "Addsubitem" since it skips a column to add a item only if it's not the first
        'Columns
        For I = 0 To lvOLD.Columns.Count - 1 'set up columns
            If I <> iIgnore_Col Then lvNew.Columns.Add(lvOLD.Columns.Item(I).Text, lvOLD.Columns.Item(I).Width, lvOLD.Columns.Item(I).TextAlign)
        Next I

        'Listitems
        For I = 0 To lvOLD.Items.Count - 1
            lvSubItem = New ListViewItem
            iAdj = 0
            For J = 0 To lvOLD.Items.Item(I).SubItems.Count - 1 'set up columns
                If J <> iIgnore_Col Then
                    ' The first kept subitem must become the item's Text, because a new
                    ' ListViewItem already owns subitem 0. For example, with iIgnore_Col = 0 and
                    ' subitems A, B, C the new row is Text B with one subitem C.
                    If iAdj = 0 Then 'add a item to group off
                        lvSubItem.Text = lvOLD.Items.Item(I).SubItems.Item(J).Text
                    Else
                        lvSubItem.SubItems.Add(lvOLD.Items.Item(I).SubItems.Item(J).Text)
                    End If
                    iAdj += 1
                End If
            Next J

            lvNew.Items.Add(lvSubItem)
        Next I
    End Sub
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean
        'Open email
        OpenEmail = True
        Dim mailToURI As String = EmailAddress
        ' The prefix test is case-insensitive, so "MAILTO:x@y" is left as is. The subject and body
        ' are percent-encoded with Uri.EscapeDataString, so "Hi there" becomes "Hi%20there".
        If LCase(Left(mailToURI, 7)) <> "mailto:" Then mailToURI = "mailto:" & mailToURI
        If Subject <> "" Then mailToURI += "?subject=" + Uri.EscapeDataString(Subject)
        If Body <> "" Then
            ' The body joins with "?" when it is the first query part and with "&" after a
            ' subject.
            mailToURI += IIf(Subject = "", "?", "&")
            mailToURI += "body=" + Uri.EscapeDataString(Body)
        End If
        Try
            ' The mailto URI is handed to the shell's default mail handler. Any failure to start
            ' it makes the function return False instead of throwing.
            Process.Start(mailToURI)
        Catch : OpenEmail = False
        End Try
    End Function
    ''' <summary>
    ''' Character codes below 128 move up by 128 and codes above 128 move down by 128, so applying
    ''' the function twice returns such text to its original form. For example, "A" (65) becomes
    ''' code 193 and back.
    ''' </summary>
    Public Function SimpleCrypt(ByVal Text As String) As String
        Dim Tel As Integer, compcrypt As String = ""
        For Tel = 1 To Len(Text)
            If Asc(Mid$(Text, Tel, 1)) < 128 Then
                compcrypt = Asc(Mid$(Text, Tel, 1)) + 128
            ElseIf Asc(Mid$(Text, Tel, 1)) > 128 Then
                compcrypt = Asc(Mid$(Text, Tel, 1)) - 128
            End If
            Mid$(Text, Tel, 1) = Chr(compcrypt)
        Next
        SimpleCrypt = Text
    End Function
    ''' <summary>
    ''' Column_Order is the "index&lt;displayIndex&lt;width&lt;" text produced by the two functions
    ''' below. Each pass reads one group of three values in that order and applies them to the
    ''' column it names.
    ''' </summary>
    Public Sub ListView__Column_Set_Order(ByRef lv As ListView, ByVal Column_Order As String)
        Dim s As String = Column_Order
        Dim iColIndex As Byte

        If s <> "" Then
            lv.BeginUpdate()
            Try

                While s <> ""
                    ' The loop ends only when s becomes empty, so it relies on each CutIt call
                    ' consuming its field from s.
                    iColIndex = Val(CutIt(s, "<"))
                    lv.Columns(iColIndex).DisplayIndex = Val(CutIt(s, "<"))
                    lv.Columns(iColIndex).Width = Val(CutIt(s, "<"))
                End While
            Catch ex As Exception
                ' A bad index or malformed text stops the parse at that point with a message.
                ' EndUpdate still runs afterwards, so painting resumes.
                MessageBox.Show(ex.Message, "lv order")
            End Try
            lv.EndUpdate()
        End If
    End Sub
    ''' <summary>
    ''' ColumnReordered is raised before the ListView updates DisplayIndex, so the move is simulated
    ''' here. ColumnIndexes holds, for each display slot, the column index that occupies it.
    ''' </summary>
    Public Function ListView__ColumnReordered(ByRef lv As ListView, ByVal e As ColumnReorderedEventArgs) As String
        Dim i As Integer = 0 'LV INDEX
        Dim clm As ColumnHeader
        Dim t As String = ""
        Dim ColumnIndexes(lv.Columns.Count - 1) As Integer
        Dim hdrI As Integer

        'Fill up old columns
        For Each clm In lv.Columns
            ColumnIndexes(clm.DisplayIndex) = clm.Index
        Next

        'Shift columns along...
        If e.NewDisplayIndex > e.OldDisplayIndex Then
            For i = e.OldDisplayIndex To e.NewDisplayIndex - 1
                ColumnIndexes(i) = ColumnIndexes(i + 1)
            Next i
        Else
            For i = e.OldDisplayIndex To e.NewDisplayIndex + 1 Step -1
                ColumnIndexes(i) = ColumnIndexes(i - 1)
            Next i
        End If

        'Add the moving column in it's new position
        ColumnIndexes(e.NewDisplayIndex) = e.Header.Index


        t = ""
        'Build Text String using column index, display position and width
        For hdrI = 0 To ColumnIndexes.GetUpperBound(0)
            For i = 0 To ColumnIndexes.GetUpperBound(0)
                If ColumnIndexes(i) = hdrI Then
                    t &= ColumnIndexes(i) & "<" & i & "<" & lv.Columns(ColumnIndexes(i)).Width & "<"
                End If
            Next i
        Next hdrI
        Return t
    End Function
    ''' <summary>
    ''' Produces the same format from the current DisplayIndex values, which are already correct
    ''' when only widths change.
    ''' </summary>
    Public Function ListView__ColumnWidthChanged(ByRef lv As ListView) As String
        Dim t As String = ""
        Dim clm As ColumnHeader

        For Each clm In lv.Columns
            t &= clm.Index & "<" & clm.DisplayIndex & "<" & clm.Width & "<"
        Next
        Return t
    End Function
    Public Function Proper_Capitalization(ByVal s As String) As String
        Dim myArray As Char() 'we needs a array
        Dim i As Int32
        ' The trailing space gives the look-ahead room at the end of the text and is still present
        ' in the returned string. Everything else is lowercased first, so only the first character
        ' and the letters picked below end up uppercase.
        s &= " " 'this gets added to the end of the string,
        'so it can detect the last word
        s = s.ToLower 'we convert all words
        myArray = s.ToCharArray 'we make a char array of the string
        ' The first character is always capitalised.
        myArray(0) = myArray(0).ToString.ToUpper
        s = myArray(0)

        ' After each ".", the first non-space character among the next four is uppercased before
        ' it is appended on a later pass. "end. the" becomes "end. The" and "a.b" becomes "a.B".
        For i = 1 To myArray.GetUpperBound(0) - 4
            ' - 4 cz a URL is the longest thing we use so
            'we end detection 4 chars b4 last
            'this will end the loop at the last 4 chars.
            'so it disregards too much checking
            If myArray(i) = "." Then
                'next 4 are just to see if wesite is like
                '"www.test.com"
                '"a.b.test.com"
                '"a.b.c.test.com" and NOT "end. The code"
                '(not a website, just a sentence)
                If myArray(i + 1) = " " Then
                    If myArray(i + 2) = " " Then
                        If myArray(i + 3) = " " Then
                            If myArray(i + 4) = " " Then
                                Continue For
                            Else : myArray(i + 4) = myArray(i + 4).ToString.ToUpper
                            End If
                        Else : myArray(i + 3) = myArray(i + 3).ToString.ToUpper
                        End If
                    Else : myArray(i + 2) = myArray(i + 2).ToString.ToUpper
                    End If
                Else : myArray(i + 1) = myArray(i + 1).ToString.ToUpper
                End If
            End If
            s &= myArray(i) 'build the new string
        Next i
        ' i is left one past the first loop's last value, so this appends the remaining tail
        ' characters in order.
        For i = i To myArray.GetUpperBound(0)
            ' just fixes the last 4 letters not changed by loop
            s &= myArray(i)
        Next i
        Return s
    End Function

    ''' <summary>
    ''' Removes the quote, angle, backtick and tilde characters. Only then does it turn the token
    ''' "*4*2*1*" into "&lt;", so the single "&lt;" characters left in s are those encoded by that
    ''' token.
    ''' </summary>
    Public Sub Clean_TempKey(ByRef s As String)
        s = s.Replace("<", "")
        s = s.Replace(">", "")
        s = s.Replace("'", "")
        s = s.Replace("""", "")
        s = s.Replace("`", "")
        s = s.Replace("~", "")
        s = s.Replace("*4*2*1*", "<")
    End Sub
    Public Function Get_Special_ID() As Int64
        ' The random prefix (0 to 9998) is not padded, so the ID's length varies. For example, 42
        ' at 14:07 on 15 March 2024 gives 42031520241407.
        Return CLng(Fix(9999 * Rnd()) & Format(Now.Month, "00") & Format(Now.Day, "00") & Now.Year & Format(Now.Hour, "00") & Format(Now.Minute, "00"))
    End Function
    Public Function Get_Special_ID_NEW() As String
        Randomize()
        ' The date and minute come first and the random part is padded to four digits, so IDs are
        ' fixed-width and sort by time. For example, 15 March 2024 14:07 with 42 gives
        ' "0315202414070042".
        Return Format(Now.Month, "00") & Format(Now.Day, "00") & Now.Year & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Fix(9999 * Rnd()), "0000")
    End Function
    Public Function Get_Special_ID_lng() As Int64
        Randomize()
        Dim t As DateTime = Now.ToUniversalTime
        ' Uses UTC and includes seconds, giving 18 digits such as 202403151407000042, which fits
        ' in Int64. The concatenated string is converted to Long on return.
        Return t.Year & t.Month.ToString("00") & t.Day.ToString("00") & t.Hour.ToString("00") & t.Minute.ToString("00") & t.Second.ToString("00") & Format(Fix(9999 * Rnd()), "0000")
    End Function
    <System.Runtime.CompilerServices.Extension()>
    Public Function sLong(ByVal s As String) As Long
        ' Returns 0 whenever Val reads zero from the trimmed text, which covers empty or
        ' non-numeric input.
        If Val(s.Trim) <> 0 Then Return CLng(s.Trim) Else Return 0
    End Function
    ''' <summary>mod_General.Cut as a String extension: s.Cut(key) cuts from s itself.</summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function Cut(ByRef sChunk As String, ByVal sKey As String) As String
        Return mod_General.Cut(sChunk, sKey)
    End Function
    ''' <summary>
    ''' Only the part Cut yields for the first line break is kept. Digits are collected until the
    ''' first space, so "555-123 ext 9" gives 5551234.
    ''' </summary>
    Public Function sLong_Clean(ByVal s As String) As Long ' protects it from gibberish phone #s
        Dim t As String = ""
        s = s.Trim

        If s.Contains(vbCrLf) Then s = (Cut(s, vbCrLf)).Trim

        'clean unexpected letters
        For Each c As Char In s
            If Char.IsDigit(c) Then t &= c
            If c = " " Then Exit For
        Next

        Dim n As Long
        ' An empty digit string, zero or a value that does not fit in Long gives 0.
        If Long.TryParse(t.Trim, n) AndAlso n > 0 Then Return n Else Return 0
    End Function
    <System.Runtime.CompilerServices.Extension()>
    Public Function sBool(ByVal s As String) As Boolean
        ' Only "true", in any case and ignoring surrounding spaces, gives True.
        If s.ToUpper.Trim = "TRUE" Then Return True Else Return False
    End Function
    ''' <summary>
    ''' An empty or unparseable date, as judged by IsDate under the current culture, falls back to
    ''' the current local time.
    ''' </summary>
    Public Function sDate(ByVal s As String) As Date
        If s = "" Then Return Now
        If IsDate(s) Then Return CDate(s) Else Return Now
    End Function
    ''' <summary>
    ''' Formats a 12-hour clock without padding the hour: 0:05 gives "12:05 AM", 12:30 gives "12:30
    ''' PM" and 13:07 gives "1:07 PM".
    ''' </summary>
    Public Function Pretty_Time(ByVal d As DateTime) As String
        If d.Hour > 12 Then
            Return d.Hour - 12 & ":" & Format(d.Minute, "00") & " PM"
        ElseIf d.Hour = 12 Then
            Return d.Hour & ":" & Format(d.Minute, "00") & " PM"
        Else
            Return If(d.Hour = 0, 12, d.Hour) & ":" & Format(d.Minute, "00") & " AM"
        End If
    End Function
    ''' <summary>
    ''' Zero or negative values give "-". For example, 45 gives "45secs", 61 gives "1min 1sec" and
    ''' 125 gives "2mins 5secs".
    ''' </summary>
    Public Function Convert__Sec_to_Min(ByVal iSec As Int32) As String
        If iSec <= 0 Then Return "-"
        If iSec < 60 Then
            Return iSec & IIf(iSec = 1, "sec", "secs")
        ElseIf iSec = 60 Then
            Return "1min"
        ElseIf iSec = 120 Then
            Return "2mins"
        ElseIf iSec > 120 Then
            Return Fix(iSec / 60) & "mins " & iSec - (Fix(iSec / 60) * 60) & IIf((iSec - (Fix(iSec / 60) * 60)) = 1, "sec", "secs")
        ElseIf iSec > 60 Then
            Return "1min " & iSec - 60 & IIf(iSec - 60 = 1, "sec", "secs")
        Else : Return iSec
        End If
    End Function
    ''' <summary>
    ''' Serialises o with an XmlSerializer built for the given type and returns the XML as a string.
    ''' XML_UnPackage reverses it.
    ''' </summary>
    Public Function XML_Package(what As Type, o As Object) As String
        Dim x As New XmlSerializer(what)
        Dim s As New StringWriter
        x.Serialize(s, o)
        o = Nothing
        Return s.ToString
    End Function
    Public Function XML_UnPackage(what As Type, o As String) As Object
        Dim x As New XmlSerializer(what)
        Dim s As New StringReader(o)
        o = Nothing
        Return x.Deserialize(s)
    End Function

    ''' <summary>
    ''' Writes the XML to sPath, overwriting it. Returns "" on success or the exception message, so
    ''' callers test for an empty result.
    ''' </summary>
    Public Function XML_Package(what As Type, o As Object, sPath As String) As String
        Try
            Dim x As New XmlSerializer(what)
            Using sw As New StreamWriter(sPath)
                x.Serialize(sw, o)
            End Using
            o = Nothing
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns the object read from sPath. On any failure it returns the string "", so callers must
    ''' check the result's type.
    ''' </summary>
    Public Function XML_UnPackage(what As Type, o As String, sPath As String) As Object
        Try
            Dim x As New XmlSerializer(what)
            Using sw As New StreamReader(sPath)
                o = Nothing
                Return x.Deserialize(sw)
            End Using
        Catch : Return ""
        End Try
    End Function
    ''' <summary>
    ''' Weeks are 7-day blocks counted from 1 January, not calendar weeks. For example, 10 January
    ''' 2024 lands in the block starting 8 January and gives "Week 2" with the abbreviated month
    ''' name and "(8th-14th)".
    ''' </summary>
    Function Week_Year(ByVal d As DateTime) As String
        Dim FirstWeek As Date
        Dim WeekNumber As Integer
        'Find first day of the year
        FirstWeek = New Date(d.Year, 1, 1, 0, 0, 0)
        'Find week
        WeekNumber = 1
        ' Steps past d and then back one block, leaving FirstWeek at the start of the block
        ' containing d.
        Do Until FirstWeek > d
            FirstWeek = FirstWeek.AddDays(7)
            WeekNumber = WeekNumber + 1
        Loop
        WeekNumber = WeekNumber - 1
        FirstWeek = FirstWeek.AddDays(-7)


        Dim sTitle As String = MonthName(FirstWeek.Month, True)

        If FirstWeek.Month <> FirstWeek.AddDays(6).Month Then
            ' A block that runs into the next year ends its label at the 31st, for example
            ' "(31st-31st)" for a block starting 31 December.
            If FirstWeek.Year <> FirstWeek.AddDays(6).Year Then
                sTitle &= " (" & Day_Pretty(FirstWeek.Day) & "-31st)"
            Else
                ' A block spanning two months names both months and both end days, using
                ' Day_Pretty for the suffixes.
                sTitle &= "-" & MonthName(FirstWeek.AddDays(6).Month, True)
                sTitle &= " (" & Day_Pretty(FirstWeek.Day) & "-" & Day_Pretty(FirstWeek.AddDays(6).Day) & ")"
            End If
        Else
            sTitle &= " (" & Day_Pretty(FirstWeek.Day) & "-" & Day_Pretty(FirstWeek.AddDays(6).Day) & ")"
        End If

        Return "Week " & WeekNumber & " " & sTitle
    End Function
End Module
End Namespace
