''' <summary>
''' Shared helpers for taking apart delimited text records and loose user input. Cut, CutIt and Peek
''' split a string at the marker constants declared here; Cut and CutIt consume the string passed by
''' reference, so repeated calls walk through its fields in order. The conversion helpers turn
''' strings into numbers, dates, GUIDs and booleans, and mostly return 0, Guid.Empty, False or the
''' current time instead of throwing on empty or unreadable text. fDate and fGMTDate use Cut to read
''' M/D/Y text and also accept Date.ToBinary numbers, and fDate_toString writes a form that fDate
''' reads back. Other helpers format phone numbers, build SQL assignment fragments, test time
''' windows, download files and paint label gradients.
''' </summary>
Module mod_General
    Public Const Temp_Key As String = "*4*2*1*"


    ''' <summary>
    ''' Each member has a fixed integer value, and the values are not contiguous. The number
    ''' identifies an entry, not its position, so a new member needs a value that no other member
    ''' already uses.
    ''' </summary>
    Public Enum DIDs As Integer
        Sig1_Roll_Mixed_Global_Public = 1961
        Preferred_Provider = 411
        Las_Vegas = 1963
        Lafayette = 1964
        Denver = 1965
        Atlanta = 1966
        Tucson = 1967
        Seattle_Tacoma = 1968
        Santa_Clara = 1969
        google = 1970
        msn = 1971
        yahoo = 1972
        yellowpages = 1973
        superpages = 1974
        citysearch = 1975
        locksmithsdotcom = 1976
        Web_1 = 1977
        Region_2_Markets = 1978
        Region_1_Markets = 1979
        Portland = 2200
        Sig1_Roll_Mixed_Global_Accounts = 2201
        Web_2 = 2202
        New_Orleans = 2203
        Baton_Rouge = 2204
    End Enum

    ''' <summary>
    ''' CutIt uses this separator by default, and Clean_Key and Clean_This strip it. The Char form
    ''' below holds the same character for APIs that take a Char.
    ''' </summary>
    Public Const Midkey As String = "<"                             ' Column seprator
    Public Const Midkey_Chr As Char = "<"c                          ' Column seprator
    Public Const MKey As String = "`"                               ' Column seprator
    Public Const MidK As String = Chr(1)                            ' Column seprator
    Public Const SideKey As String = "ð"                            ' Final row seprator
    Public Const SideKey_Chr As Char = "ð"c                         ' Final row seprator
    Public Const cEndKey As String = "¿"                           ' Row seprator
    Public Const MidWa As String = "Ǵ"                             ' Vertical seperator
    Public Const MidWb As String = "ǵ"
    Public Const Key_Mid_2 As String = "pk17L5"

    ''' <summary>
    ''' Cut and Peek use this marker by default. Its full length is matched and removed, not only
    ''' its first character.
    ''' </summary>
    Public Const Key_Mid_Global As String = "hg95ks"
    Public Const Key_Sub As String = "oo45Pf"
    Public Const Key_Sub_Znd As String = "yq8Hfx"
    Public Const Key_Sub_Znd_Sub As String = "o114k"
    Public Const Key_Znd As String = "juAfj4"


    ''' <summary>
    ''' Returns the text before the first sKey and leaves the rest in sChunk. If the key is absent,
    ''' the whole chunk is returned and sChunk becomes empty, so a loop can stop on an empty sChunk.
    ''' The remainder starts one character past the key's position, so exactly the key is consumed
    ''' only when sKey is a single character, as the default Midkey is.
    ''' </summary>
    Public Function CutIt(ByRef sChunk As String, Optional ByVal sKey As String = Midkey) As String
        ' this function extracts what is in front of the key
        If InStr(sChunk, sKey) = 0 Then
            CutIt = sChunk
            sChunk = ""
        Else
            If InStr(sChunk, sKey) = 1 Then
                CutIt = ""
            Else
                CutIt = Mid(sChunk, 1, InStr(sChunk, sKey) - 1)
            End If

            sChunk = Mid(sChunk, InStr(sChunk, sKey) + 1)
            sKey = Nothing
        End If

    End Function
    ''' <summary>
    ''' Strips the column separator, angle brackets, asterisks and the two vertical separator
    ''' characters, so a value cannot break the record format when it is written back.
    ''' </summary>
    Public Function Clean_Key(ByVal s As String) As String
        s = s.Replace(Midkey, "")
        s = s.Replace(">", "")
        s = s.Replace("*", "")
        s = s.Replace("Ǵ", "")
        s = s.Replace("ǵ", "")
        s = s.Trim
        Return s
    End Function
    Public Function Clean_This(ByVal s As String) As String
        s = s.Trim
        s = s.Replace(Midkey, "")
        s = s.Replace("`", "")
        s = s.Replace("'", "")
        s = s.Replace(Chr(34), "")
        s = s.Replace(MKey, "")
        s = s.Replace("%", "")
        s = s.Replace("&", "")
        Return s
    End Function
    Public Function Clean_Money(ByVal s As String) As String
        Return s.Replace(",", "").Replace("$", "").Replace("%", "")
    End Function
    ''' <summary>
    ''' Returns a String, so empty input becomes "0". Any other input is returned with commas,
    ''' dollar signs and percent signs removed, e.g. "$1,250" gives "1250".
    ''' </summary>
    Public Function CM(ByVal s As String) As String
        s = s.Replace(",", "").Replace("$", "").Replace("%", "")
        If String.IsNullOrEmpty(s) Then
            Return 0
        Else
            Return s
        End If
    End Function
    ''' <summary>
    ''' Val reads only the leading number and returns 0 for text it cannot read, so this never
    ''' throws. For example, "12.5%" gives 12.5.
    ''' </summary>
    Public Function CMv(ByVal s As String) As Double
        Return Val(s.Replace(",", "").Replace("$", "").Replace("%", ""))
    End Function
    ''' <summary>
    ''' Empty or Nothing gives 0. Any other text goes to Decimal.Parse after the symbols are
    ''' stripped, so text that still isn't numeric throws.
    ''' </summary>
    Public Function CMd(ByVal s As String) As Decimal
        If String.IsNullOrEmpty(s) Then
            Return 0D
        Else
            Return Decimal.Parse(s.Replace(",", "").Replace("$", "").Replace("%", ""))
        End If
    End Function
    ''' <summary>
    ''' The first Cut discards everything up to and including the opening tag. The second returns
    ''' the content up to the closing tag and leaves what follows in Data. With Key "a" and Data
    ''' "&lt;a&gt;x&lt;/a&gt;rest", it returns "x" and Data becomes "rest". If the opening tag is
    ''' missing, the first Cut empties Data and the result is "".
    ''' </summary>
    Public Function Cut_HTML(Key As String, ByRef Data As String) As String
        Cut(Data, "<" & Key & ">")
        Return Cut(Data, "</" & Key & ">")
    End Function

    ''' <summary>
    ''' Works like CutIt but removes the whole key, however long it is. For example, Cut("ab--cd",
    ''' "--") returns "ab" and leaves "cd". A key at position 1 returns "" and strips only the key.
    ''' A missing key returns the whole chunk and empties it.
    ''' </summary>
    Public Function Cut(ByRef sChunk As String, Optional ByVal sKey As String = Key_Mid_Global) As String

        Select Case InStr(sChunk, sKey)
            Case 0
                Cut = sChunk
                sChunk = ""
            Case 1
                sChunk = sChunk.Substring(sKey.Length)
                Cut = ""
            Case Else
                Cut = sChunk.Substring(0, InStr(sChunk, sKey) - 1)
                sChunk = sChunk.Substring(InStr(sChunk, sKey) + sKey.Length - 1)
        End Select

    End Function
    Public Function Peek(ByVal sChunk As String, Optional ByVal sKey As String = Key_Mid_Global) As String

        ' Returns what is in front of the marker without altering the passed variable
        Select Case InStr(sChunk, sKey)
            Case 0
                Peek = sChunk
            Case 1
                Peek = ""
            Case Else

                Peek = sChunk.Substring(0, InStr(sChunk, sKey) - 1)
        End Select

    End Function 'Peek
    ''' <summary>
    ''' Only a rough shape check: the text must be non-empty, contain "@" and ".", have no "..", and
    ''' have no space inside the trimmed text. Leading and trailing spaces therefore pass.
    ''' </summary>
    Public Function Is_Email(ByRef s As String) As Boolean
        If String.IsNullOrEmpty(s) Then
            Return False
        ElseIf s.Contains("@") = False Then
            Return False
        ElseIf s.Contains("..") = True Then
            Return False
        ElseIf s.Trim.Contains(" ") = True Then
            Return False
        ElseIf s.Contains(".") = False Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Several codes share a label (13 and 20, 14 and 21, 15 and 18). Any unlisted code comes back
    ''' as its own number in text, e.g. 16 gives "16".
    ''' </summary>
    Public Function Get_LS_Status(ByVal i As Integer) As String
        Select Case i
            Case 0
                Return "Dispatched"
            Case 1
                Return "Accepted"
            Case 2
                Return "En-Route"
            Case 3
                Return "On-Site"
            Case 4
                Return "Completed"
            Case 5
                Return "Cancelled"
            Case 6
                Return "GOA"
            Case 7
                Return "Void"
            Case 8
                Return "Quote"
            Case 9
                Return "No Pay"
            Case 10
                Return "GOA No Pay"
            Case 11
                Return "Repair Fee"
            Case 12
                Return "Message"
            Case 13
                Return "Scheduled"
            Case 14
                Return "Call Required"
            Case 15
                Return "Direct"
            Case 18
                Return "Direct"
            Case 20
                Return "Scheduled"
            Case 21
                Return "Call Required"
            Case 28
                Return "Called / No Contact"
            Case 30
                Return "Need Estimate"
            Case 32
                Return "Estimate Submitted / Waiting on Approval"
            Case 34
                Return "Parts Ordered / Waiting on Parts"
            Case 36
                Return "Quoted / Waiting on Call Back"
            Case 38
                Return "Parts In / Waiting on Pickup"
            Case Else
                Return i
        End Select
    End Function

    ''' <summary>
    ''' Uses only the time-of-day parts and ignores the dates. For example, 00:00:10 minus 23:59:50
    ''' gives -86380, not 20.
    ''' </summary>
    Public Function Get_Seconds(ByVal dEnd As Date, ByVal dStart As Date) As Long
        Return ((dEnd.Hour * (60 * 60)) + (dEnd.Minute * 60) + dEnd.Second) - ((dStart.Hour * (60 * 60)) + (dStart.Minute * 60) + dStart.Second)
    End Function
    ''' <summary>
    ''' Returns the largest run of consecutive digits. Percent signs are removed first, so "10% of
    ''' 250" gives 250. Signs and decimal points split runs, so "-1.75" gives 75. Any exception
    ''' returns 0.
    ''' </summary>
    Public Function Get_HighestNumber(ByVal s As String) As Integer
        Try
            If s = "" Then Return 0
            s = s.Replace("%", "")
            Dim iCount As Integer
            Dim dValue As Double = 0
            Dim cSome() As Char = s.ToCharArray()
            Dim sSubTotal As String = ""
            For iCount = 0 To cSome.GetUpperBound(0)
                If Char.IsDigit(cSome(iCount)) Then
                    sSubTotal &= cSome(iCount)
                Else
                    If sSubTotal <> "" Then
                        If Val(sSubTotal) > dValue Then
                            dValue = Val(sSubTotal)
                        End If
                        sSubTotal = ""
                    End If
                End If
            Next
            ' A digit run at the very end of the string is not followed by a non-digit, so it is
            ' compared here after the loop.
            If sSubTotal <> "" Then
                If Val(sSubTotal) > dValue Then
                    dValue = Val(sSubTotal)
                End If
                sSubTotal = ""
            End If
            Return dValue
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Turns a typed date into dDate and reports success. Text containing "/" goes straight to
    ''' CDate. Otherwise the length picks the layout: "315" and "1215" get the current year, "31524"
    ''' and "121524" take a two-digit year, and "12152024" a four-digit year. Any other length, or
    ''' text CDate rejects, returns False and leaves dDate unchanged. CDate reads the built text
    ''' under the current culture.
    ''' </summary>
    Public Function Fix_Date(ByVal Possable_Date As String, ByRef dDate As Date) As Boolean
        Possable_Date = Trim(Possable_Date)
        Try
            If InStr(Possable_Date, "/") Then
                dDate = CDate(Possable_Date)
                Return True
            End If
            If Len(Possable_Date) = 3 Then
                dDate = CDate(Mid(Possable_Date, 1, 1) & "/" & Mid(Possable_Date, 2, 2) & "/" & Year(Now))
                Return True
            End If
            If Len(Possable_Date) = 4 Then
                dDate = CDate(Mid(Possable_Date, 1, 2) & "/" & Mid(Possable_Date, 3, 2) & "/" & Year(Now))
                Return True
            End If
            If Len(Possable_Date) = 5 Then
                dDate = CDate(Mid(Possable_Date, 1, 1) & "/" & Mid(Possable_Date, 2, 2) & "/" & Mid(Possable_Date, 4, 2))
                Return True
            End If
            If Len(Possable_Date) = 6 Then
                dDate = CDate(Mid(Possable_Date, 1, 2) & "/" & Mid(Possable_Date, 3, 2) & "/" & Mid(Possable_Date, 5, 2))
                Return True
            End If
            If Len(Possable_Date) = 8 Then
                dDate = CDate(Mid(Possable_Date, 1, 2) & "/" & Mid(Possable_Date, 3, 2) & "/" & Mid(Possable_Date, 5, 4))
                Return True
            End If
            Return False
        Catch
            Return False
        End Try
    End Function 'Fix_Date
#Region "Type conversion"

    ''' <summary>
    ''' Val screens the text first: text whose leading number is zero, or "NaN", returns 0 without
    ''' calling CDbl.
    ''' </summary>
    Public Function sDouble(ByVal s As String) As Double
        If s = "NaN" Then Return 0
        If s.Contains("%") Then s = s.Replace("%", "")
        If Val(s.Trim) <> 0 Then
            Return CDbl(s.Trim)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Uses the same Val screen as sDouble, so "0", "abc" or an empty string give 0. Otherwise CInt
    ''' converts the trimmed text.
    ''' </summary>
    Public Function sInt(ByVal s As String) As Integer
        If String.IsNullOrEmpty(s) Then Return 0
        If Val(s.Trim) <> 0 Then
            Return CInt(s.Trim)
        Else
            Return 0
        End If
    End Function
    Public Function sSingle(ByVal s As String) As Single
        If Val(s.Trim) <> 0 Then
            Return CSng(s.Trim)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Empty text and text that TryParse rejects both give Guid.Empty, so callers cannot tell the
    ''' two apart from the result.
    ''' </summary>
    Public Function sGuid(ByVal s As String) As Guid
        If String.IsNullOrEmpty(s) Then
            Return Guid.Empty
        End If
        Dim result As Guid
        If Guid.TryParse(s, result) Then
            Return result
        Else
            Return Guid.Empty
        End If
    End Function
    ''' <summary>
    ''' Any text CLng cannot convert, as well as empty text, gives 0.
    ''' </summary>
    Public Function sLong(ByVal s As String) As Long
        If String.IsNullOrEmpty(s) Then
            Return 0
        End If
        Try
            Return CLng(s)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string, so a null value passes the Val screen as 0
    ''' instead of throwing. Exceptions from CDec also return 0.
    ''' </summary>
    Public Function sDecimal(ByVal s As String) As Decimal
        Try

            If Val((s & "").Trim) <> 0 Then
                Return CDec(s.Replace("%", "").Trim)
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Strips currency symbols, thousands separators and percent signs before the Val screen. For
    ''' example, "$1,200.50" gives 1200.50, and "" or "$0" give 0.
    ''' </summary>
    Public Function sMoney(ByVal s As String) As Decimal
        If String.IsNullOrEmpty(s) Then Return 0
        s = s.Replace("$", "").Replace(",", "").Replace("%", "").Trim
        If Val((s & "").Trim) <> 0 Then
            Return CDec(s.Trim)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' This and sByte_ have identical bodies. Text outside 0 to 255 makes CByte throw.
    ''' </summary>
    Public Function _sByte(ByVal s As String) As Byte

        If Val(s.Trim) <> 0 Then
            Return CByte(s.Trim)
        Else
            Return 0
        End If

    End Function
    Public Function sByte_(ByVal s As String) As Byte

        If Val(s.Trim) <> 0 Then
            Return CByte(s.Trim)
        Else
            Return 0
        End If

    End Function
    ''' <summary>
    ''' Only "true" in any letter case with surrounding spaces, or exactly "1", gives True. " 1" and
    ''' "yes" give False.
    ''' </summary>
    Public Function sBool(ByVal s As String) As Boolean
        If IsNothing(s) = True Then
            Return False
        ElseIf s.ToUpper.Trim = "TRUE" Or s = "1" Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Reads a number written by Date.ToBinary. Empty, zero or non-numeric text gives the current
    ''' local time.
    ''' </summary>
    Public Function Date_From_Binary(ByVal s As String) As Date
        If s = "" Then
            Return Now
        ElseIf sLong(s) = 0 Then
            Return Now
        Else
            Return Date.FromBinary(sLong(s))
        End If
    End Function

    ''' <summary>
    ''' Text that TryParse rejects gives the current time, not an error.
    ''' </summary>
    Public Function sDate(ByVal s As String) As Date
        If s = "" Then Return Now
        Dim dResult As Date = Now
        If Date.TryParse(s, dResult) Then Return dResult
        Return Now
    End Function

#End Region
    ''' <summary>
    ''' Text without "/" is read as a time if it has ":", as the current time if its number is 0,
    ''' and otherwise as a Date.ToBinary value. Text with "/" is split by Cut into month, day and
    ''' year. For "3/15/2024 2:05:09 PM", hour 2 becomes 14, and "12:30:00 AM" gets hour 0. A date
    ''' with nothing after the year gives midnight of that day. Any parse or range error gives the
    ''' current time.
    ''' </summary>
    Public Function fDate(ByVal the_date As String) As DateTime
        Dim dResult As DateTime = Now

        If the_date = "" Then Return Now
        If Not the_date.Contains("/") Then
            If the_date.Contains(":") Then
                Return CDate(the_date)
            End If
            If Val(the_date) = 0 Then
                Return Now
            End If
            Return Date.FromBinary(sLong(the_date))
        End If
        Try
            Dim iMonth As Byte = CByte(Cut(the_date, "/"))
            Dim iDay As Byte = CByte(Cut(the_date, "/"))
            Dim iYear As Integer = CInt(Cut(the_date, " "))
            If the_date.Trim = "" Then
                dResult = New Date(iYear, iMonth, iDay)
                Return dResult
            End If
            Dim iHour As Byte = CByte(Cut(the_date, ":").Trim)
            Dim iMinute As Byte = CByte(Cut(the_date, ":").Trim)
            ' Cutting at the space leaves the AM or PM marker as the remainder that is tested
            ' below. If there is no marker, Cut empties the string and the hour stays as written,
            ' which is how fDate_toString's 24-hour output reads back.
            Dim iSecond As Byte = _sByte(Cut(the_date, " ").Trim)
            If the_date.ToUpper.Contains("PM") Then
                If iHour <> 12 Then iHour += 12
            End If
            If the_date.ToUpper.Contains("AM") Then
                If iHour = 12 Then iHour = 0
            End If
            dResult = New Date(iYear, iMonth, iDay, iHour, iMinute, iSecond)
        Catch ex As Exception
            dResult = Now

        End Try
        Return dResult
    End Function
    ''' <summary>
    ''' Reads only month, day and year from "M/D/Y ..." text and ignores any time that follows. Text
    ''' without "/", and any error, gives the current local time.
    ''' </summary>
    Public Function fDate_dateonly(ByVal the_date As String) As DateTime
        Dim dResult As DateTime = Now

        If the_date = "" Then Return Now
        If Not the_date.Contains("/") Then
            Return Now
        End If
        Try
            Dim iMonth As Byte = CByte(Cut(the_date, "/"))
            Dim iDay As Byte = CByte(Cut(the_date, "/"))
            Dim iYear As Integer = CInt(Cut(the_date, " "))
            dResult = New Date(iYear, iMonth, iDay)
            Return dResult
        Catch ex As Exception
            dResult = Now

        End Try
        Return dResult
    End Function
    ''' <summary>
    ''' Writes the date as M/D/YYYY H:M:S in 24-hour form without zero padding, e.g. "3/5/2024
    ''' 14:7:9", a form fDate can parse.
    ''' </summary>
    Function fDate_toString(ByRef d As Date) As String
        Return d.Month & "/" & d.Day & "/" & d.Year & " " & d.Hour & ":" & d.Minute & ":" & d.Second
    End Function
    ''' <summary>
    ''' Works like fDate, except that empty input, a zero number and any error give the current UTC
    ''' time. The seconds are cut at ":", and no AM/PM adjustment is made, so hours must already be
    ''' in 24-hour form.
    ''' </summary>
    Public Function fGMTDate(ByVal sDate As String) As Date

        Dim dResult As Date

        If sDate = "" Then
            Return Now.ToUniversalTime
        End If

        If Not sDate.Contains("/") Then
            If sDate.Contains(":") Then Return CDate(sDate)
            If sLong(sDate) = 0 Then
                Return Now.ToUniversalTime
            Else
                Return Date.FromBinary(sLong(sDate))
            End If
        End If

        Try

            Dim iMonth As Byte = CByte(Cut(sDate, "/"))
            Dim iDay As Byte = CByte(Cut(sDate, "/"))
            Dim iYear As Integer = CInt(Cut(sDate, " "))
            If sDate.Trim = "" Then
                dResult = New Date(iYear, iMonth, iDay)
                Return dResult
            End If
            Dim iHour As Byte = CByte(Cut(sDate, ":").Trim)
            Dim iMinute As Byte = CByte(Cut(sDate, ":").Trim)
            Dim iSecond As Byte = _sByte(Cut(sDate, ":").Trim)
            dResult = New Date(iYear, iMonth, iDay, iHour, iMinute, iSecond)

        Catch ex As Exception
            Return Now.ToUniversalTime

        End Try

        Return dResult

    End Function
    ''' <summary>
    ''' Tests the lowest bit: 7 And 1 is 1, which converts to True, and 8 And 1 is 0, which converts
    ''' to False.
    ''' </summary>
    Public Function Is_Odd(ByRef lNumber As Long) As Boolean
        Is_Odd = (lNumber And 1)
    End Function
    ''' <summary>
    ''' Counts digit characters anywhere in the text and returns True when there are more than six.
    ''' For example, "555-1234" has seven digits and gives True. The appended space is not a digit,
    ''' so it does not change the count.
    ''' </summary>
    Public Function Number_Check(s As String) As Boolean


        s &= " "
        Dim n As Integer = 0

        ' Loop through all of the characters in s
        For Each Chr As Char In s
            ' Check of the current character is a digit
            If Char.IsDigit(Chr) Then
                n += 1
            End If
        Next

        ' If we have too many numbers in the string
        If n > 6 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The task matches, in any letter case, when it is exactly "LS", ends in "LS", contains "LS.",
    ''' or contains ".LS*". For example, "key.ls" matches, but "LSX" contains "LS" and still returns
    ''' False.
    ''' </summary>
    Public Function Task_Is_Locksmith(ByVal sTask As String) As Boolean
        sTask = (sTask & "").ToUpper
        If sTask.IndexOf("LS") > -1 Then
            If sTask = "LS" Then Return True
            ' The length is at least 2 here because "LS" was found, so Substring cannot start
            ' before the first character.
            If sTask.Substring(sTask.Length - 2) = "LS" Then Return True

            If sTask.IndexOf("LS.") > -1 Then Return True
            If sTask.Contains(".LS*") Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Text whose leading number is zero comes back unchanged. Seven characters become "555-1234",
    ''' ten become "555-555-1234", and any other length is returned as is.
    ''' </summary>
    Public Function Fix_PhoneNumber(ByVal Phone_Number As String) As String
        If Val(Phone_Number) = 0 Then Return Phone_Number

        If Phone_Number.Length = 7 Then

            Return Phone_Number.Substring(0, 3) & "-" & Phone_Number.Substring(3)

        ElseIf Phone_Number.Length = 10 Then

            Return Mid(Phone_Number, 1, 3) & "-" & Mid(Phone_Number, 4, 3) & "-" & Mid(Phone_Number, 7)

        Else


            Return Phone_Number

        End If


    End Function

    ''' <summary>
    ''' With DeleteIFExist, the existing target is made writable and then deleted, and failures are
    ''' ignored. Without it, an existing target ends the call before any download. Download errors
    ''' are shown in a message box rather than thrown. MakeReadOnly is applied afterwards even if
    ''' the download failed.
    ''' </summary>
    Public Sub Download_File(ByVal sSource As String, ByVal sTarget As String, Optional DeleteIFExist As Boolean = False, Optional MakeReadOnly As Boolean = False)
        If DeleteIFExist Then
            If System.IO.File.Exists(sTarget) Then
                If (IO.File.GetAttributes(sTarget) And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                    Try
                        IO.File.SetAttributes(sTarget, IO.FileAttributes.Normal)
                    Catch ex As Exception

                    End Try
                End If
                Try
                    System.IO.File.Delete(sTarget)
                Catch ex As Exception

                End Try

            End If
        Else
            If System.IO.File.Exists(sTarget) = True Then Exit Sub
        End If

        Try
            My.Computer.Network.DownloadFile(sSource, sTarget)
        Catch ex As Exception
            MsgBox("Error downloading file" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Download File")
        End Try
        If MakeReadOnly Then
            Try
                IO.File.SetAttributes(sTarget, IO.FileAttributes.ReadOnly)
            Catch ex As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' Compares minutes of the day only, after shifting CurrentTime by Adj hours. Seconds and dates
    ''' are ignored, and both ends count as inside. For a window from 22:00 (1320) to 06:00 (360),
    ''' 23:30 (1410) and 05:00 (300) are inside and 12:00 (720) is not.
    ''' </summary>
    Public Function Time_Within(ByVal CurrentTime As Date, ByVal StartTime As Date, ByVal EndTime As Date, Optional ByVal Adj As Single = 0) As Boolean

        '---------------------------- ---------------------------- ---------------------------- ----------------------------
        ' PURPOSE   :  Validating if the Current time is within the Start and End time range
        '
        ' PARAMETERS:  CurrentTime - Current Time
        '              StartTime   - Start time
        '              EndTime     - End time
        '
        ' RETURNS   :  Boolean - True - If the CurrentTime is within the StartTime and EndTime
        '                        False, Conditions are not met
        '---------------------------- ---------------------------- ---------------------------- ----------------------------
        Dim Time1 As Integer
        Dim Time2 As Long
        Dim Time3 As Long


        CurrentTime = CurrentTime.AddHours(Adj)


        ' Convert the time to minute to check the range
        Time1 = ((CurrentTime.Hour * 60) + CurrentTime.Minute)
        Time2 = ((StartTime.Hour * 60) + StartTime.Minute)
        Time3 = ((EndTime.Hour * 60) + EndTime.Minute)

        ' If the start time is greater than the end time, the range passes midnight
        If Time2 > Time3 Then

            ' If current time is within the start and end times,return true
            If Time1 >= Time2 Then
                Return True

            ElseIf Time3 >= Time1 Then
                Return True
            End If

        Else

            ' If current time is within the start and end times,return true
            If Time1 >= Time2 AndAlso Time3 >= Time1 Then
                Return True
            End If
        End If

        Return False  ' Not within the range
    End Function
    ''' <summary>
    ''' Adds a trailing backslash unless one is present, so a file name can be appended directly.
    ''' Empty or Nothing gives "".
    ''' </summary>
    Public Function fix_folder(ByRef folder As String) As String
        If String.IsNullOrEmpty(folder) Then Return ""
        If folder.Substring(folder.Length - 1, 1) = "\" Then Return folder
        Return folder & "\"
    End Function
    Public Function Fit_For_SQL(ByVal sString As String) As String
        sString = Replace(sString, "<", "")
        sString = Replace(sString, ">", "")
        Return sString
    End Function
    ''' <summary>
    ''' Builds a fragment such as Name='O''Neil',. Each single quote in the value is doubled so it
    ''' stays inside the quoted literal. sEnding lets the last column of a list end without a comma.
    ''' </summary>
    Public Function SQL_S(ByVal sName As String, ByVal value As String, Optional sEnding As String = ",") As String
        Return sName & "='" & Replace(value, "'", "''") & "'" & sEnding
    End Function
    ''' <summary>
    ''' Concatenates the value as text with no quoting, so it suits numbers and other values already
    ''' written as SQL.
    ''' </summary>
    Public Function SQL_O(ByVal sName As String, ByVal value As Object, Optional sEnding As String = ",") As String
        Return sName & "=" & value & sEnding
    End Function
    ''' <summary>
    ''' Wraps the date, converted with the current culture's date text, in # delimiters.
    ''' </summary>
    Public Function SQL_D(ByVal sName As String, ByVal value As Date, Optional sEnding As String = ",") As String
        Return sName & "=#" & value & "#" & sEnding
    End Function
    ''' <summary>
    ''' Removes carriage returns only. Line feeds stay, so CR LF line breaks become LF.
    ''' </summary>
    Public Function SQL_Cleanup(ByRef Dirty_Text As String) As String
        ' Cleans out <CR> and returns as string
        SQL_Cleanup = Dirty_Text.Replace(vbCr, "")

    End Function
    ''' <summary>
    ''' Lets callers write DoEvents() to process pending window messages during long loops.
    ''' </summary>
    Public Sub DoEvents()
        System.Windows.Forms.Application.DoEvents()

    End Sub


#Region "From 003's Goodies: the call screen's server lock, title painting and error report"
    ''' <summary>
    ''' True once the server has been locked for shutdown; new calls are then not sent.
    ''' </summary>
    Public Server_ShuttingDown As Boolean

    ''' <summary>
    ''' Paints a label with a diagonal gradient and draws its text over it in Pen_Color: indented 10
    ''' pixels for MiddleLeft, centred otherwise.
    ''' </summary>
    Public Sub DrawFormGradient(ByVal Gfx As Graphics, ByVal Lbl As Label, ByVal StartColour As Color, ByVal EndColour As Color, ByVal Pen_Color As Color)
        Using gb As New Drawing2D.LinearGradientBrush(Lbl.DisplayRectangle, StartColour, EndColour, Drawing2D.LinearGradientMode.BackwardDiagonal)
            Gfx.FillRectangle(gb, Lbl.DisplayRectangle)
        End Using

        Dim _SizeF As SizeF = Gfx.MeasureString(Lbl.Text, Lbl.Font)
        Dim txtX As Integer
        ' The measured size is a Single, and assigning it to an Integer rounds it. A label shorter
        ' than its text gives a negative offset.
        Dim txtY As Integer = (Lbl.Height - _SizeF.Height) / 2
        If Lbl.TextAlign = ContentAlignment.MiddleLeft Then
            txtX = 10
        Else
            txtX = (Lbl.Width - _SizeF.Width) / 2
        End If
        Using p As New SolidBrush(Pen_Color)
            Gfx.DrawString(Lbl.Text, Lbl.Font, p, txtX, txtY)
        End Using
    End Sub

    ''' <summary>
    ''' A lighter copy of the colour: each channel, alpha included, gains 120, and one that would
    ''' pass 250 becomes 255.
    ''' </summary>
    Public Function Get_Location_Color(ByVal c As Color) As Color
        ' Because of the 250 threshold, any channel above 130 goes straight to 255. For example,
        ' 100 becomes 220, while 131 becomes 255.
        Dim a As Integer = c.A, r As Integer = c.R, g As Integer = c.G, b As Integer = c.B
        If a + 120 <= 250 Then a += 120 Else a = 255
        If b + 120 <= 250 Then b += 120 Else b = 255
        If r + 120 <= 250 Then r += 120 Else r = 255
        If g + 120 <= 250 Then g += 120 Else g = 255
        Return Color.FromArgb(a, r, g, b)
    End Function

    ''' <summary>
    ''' Records an error of a screen's step in the log; unless quietly, the user is told as well.
    ''' </summary>
    Public Sub Local_Report_Error(ByVal ex As Exception, ByVal owner As String, ByVal Subject As String, Optional ByVal Quietly As Boolean = False)
        ' The owner and the subject are joined into one context text, such as "Calls (Save)", and
        ' the owner is also passed on its own together with the Quietly flag.
        PRIRELOR.Loggingx.Logger.Record(ex, owner & " (" & Subject & ")", owner, Quietly)
    End Sub
#End Region

End Module
