Namespace PRIRELOR.Location
Public Class Override__Detail
    'TRANSIENT OBJECT ONLY
    '============================================================================================================
    'Sub Objects
    Public Enum KeyWord__Section_Types As Integer
        All_Fields = 0
        Notes = 1
        CallBack = 2
        Address = 3
        Customer_Name = 4
        Business = 5
        VMake = 6
        VModel = 7
        VYear = 8
        Address_Cross = 9
    End Enum
    ''' <summary>
    ''' A keyword and the section it applies to; both public fields become the JSON entries that
    ''' Compile stores for Keywords.
    ''' </summary>
    Public Class Keyword__Detail
        Public Keyword As String
        Public Section As KeyWord__Section_Types

        ''' <summary>
        ''' Address_Cross has no case of its own, so it falls to Case Else and shows its enum name.
        ''' </summary>
        Public Function getKeyWordSection() As String
            Select Case Section
                Case KeyWord__Section_Types.Address : Return "Address"
                Case KeyWord__Section_Types.Business : Return "Business"
                Case KeyWord__Section_Types.Customer_Name : Return "Customer Name"
                Case KeyWord__Section_Types.CallBack : Return "CalLBack"
                Case KeyWord__Section_Types.Notes : Return "Notes"
                Case KeyWord__Section_Types.All_Fields : Return "All Fields"
                Case KeyWord__Section_Types.VMake : Return "VMake"
                Case KeyWord__Section_Types.VModel : Return "VModel"
                Case KeyWord__Section_Types.VYear : Return "VYear"
                Case Else : Return Section.ToString
            End Select
        End Function
        ''' <summary>
        ''' A comma list reads as alternatives, e.g. Section Notes with Keyword "tow,jump" gives
        ''' "Notes: tow or jump".
        ''' </summary>
        Friend Function getTitle() As String
            Return Me.getKeyWordSection & ": " & Keyword.Replace(",", " or ")
        End Function
    End Class


    Public Enum ETA_Options As Integer
        No_ETA_Changes = 0
        Replace_ETAs = 1
        Bump_ETAs = 2
    End Enum
    Public Enum ETA_Change_Type_Options As Integer
        All_ETAs = 1
        Specific_Accounts = 2
        Specific_Zones = 3
    End Enum
    Public Enum Pricing_Options As Integer
        No_Adjustments = 0
        Add_on_to_Price = 1
        Replace_Price = 2
    End Enum
    Public Enum Repeat_Options As Integer
        NoRepeat = 0
        Daily = 1
        Weekly = 2
    End Enum
    Public Enum Global_Targets As Integer
        All_Calls = 0
        Account_Calls = 1
        Public_Calls = 2
    End Enum

    Public Enum DT_Options As Integer
        DT_Not_Used = 0
        DT_Used = 1
    End Enum
    Public Enum Service_Options As Integer
        No_Serviec_Changes = 0
        Diable_Specific_Services = 1
    End Enum


    Public Enum Holidays As Integer
        Custom = 0
        MLK_Day = 1
        Christmas_Eve = 2
        Christmas_Day = 3
        New_Years_Eve = 4
        New_Years_Day = 5
        Mardi_Gras = 6
        Thanksgiving = 7
        Fourth_Of_July = 8
        Labor_Day = 9
        Easter_Sun = 10
        Easter_Sat = 11
        Black_Friday = 12
        Memorial_Day = 13
    End Enum

    'Override__Detail
    Public ID As Long
    Public Start_Option As DT_Options
    Public Start_DT As DateTime
    Public Expire_Option As DT_Options
    Public Expire_DT As DateTime
    Public Pricing_Option As Pricing_Options
    Public Pricing_Amount As String
    Public Pricing_Pass_Amount_Into_Holiday As Boolean
    Public Shutdown_Location As Boolean
    Public Message_To_Op As String
    Public Message_To_Customer As String
    Public ETA_Option As ETA_Options
    Public ETA_Change_Type_Option As ETA_Change_Type_Options
    Public ETA_Amount As String
    Public ETA_Accounts_NOT_USED_IN_V3 As String
    Public Service_Option As Service_Options
    Public Service_Accounts As String
    Public Override_Disabled As Boolean
    Public Title As String
    Public isHoliday As Boolean
    Public Holiday_ID As Holidays
    Public Version As Integer
    Public Zone_Requirements As String
    Public Account_Requirements As String
    Public Repeat_Option As Repeat_Options
    Public Global_Target As Global_Targets
    <Newtonsoft.Json.JsonIgnore>
    Private Keyword_Data As String
    Public Category As String
    <Newtonsoft.Json.JsonIgnore>
    Private TimeCode_Data As String
    Public Keywords As List(Of Keyword__Detail) = New List(Of Keyword__Detail)
    Public TimeCodes As List(Of Integer) = New List(Of Integer)

    ''' <summary>
    ''' MKey ends every field in a record and ZKey ends the record, so neither may appear inside a
    ''' field's text.
    ''' </summary>
    Private Const MKey As String = " ^ p!!"
    Private Const ZKey As String = "^wmc>"

    Public Function Compile() As String
        Dim sData As String = ""


        sData &= ID & MKey
        sData &= Start_Option & MKey
        sData &= Date_TS.get_SDT(Me.Start_DT) & MKey
        sData &= Expire_Option & MKey
        sData &= Date_TS.get_SDT(Me.Expire_DT) & MKey
        sData &= Pricing_Option & MKey
        sData &= Pricing_Amount & MKey
        sData &= Pricing_Pass_Amount_Into_Holiday & MKey
        sData &= Shutdown_Location & MKey
        sData &= Message_To_Op & MKey
        sData &= ETA_Option & MKey
        sData &= ETA_Amount & MKey
        sData &= ETA_Accounts_NOT_USED_IN_V3 & MKey
        sData &= Service_Option & MKey
        sData &= Service_Accounts & MKey
        sData &= ETA_Change_Type_Option & MKey
        sData &= Override_Disabled & MKey
        sData &= Title & MKey
        sData &= isHoliday & MKey
        sData &= Holiday_ID & MKey
        sData &= Version & MKey
        sData &= Zone_Requirements & MKey
        sData &= Account_Requirements & MKey
        sData &= Global_Target & MKey
        sData &= Repeat_Option & MKey

        ' Keywords and TimeCodes are nested as JSON text. Keyword_Data and TimeCode_Data hold that
        ' text, and JsonIgnore keeps it out of JSON output.
        Keyword_Data = Newtonsoft.Json.JsonConvert.SerializeObject(Keywords)
        sData &= Keyword_Data & MKey

        sData &= Category & MKey

        TimeCode_Data = Newtonsoft.Json.JsonConvert.SerializeObject(TimeCodes)
        sData &= TimeCode_Data & MKey

        sData &= Message_To_Customer & MKey

        sData &= ZKey
        Return sData
    End Function
    ''' <summary>
    ''' Only the text before ZKey is parsed, and each Cut with MKey yields the next field in
    ''' Compile's order. The return value is whatever is left of that text after the last field.
    ''' </summary>
    Public Function Decompile(ByRef sBatch As String) As String
        Dim sData As String = Cut(sBatch, ZKey)


        ID = sLong(Cut(sData, MKey))
        Start_Option = Cut(sData, MKey)
        Start_DT = Date_TS.set_SDT(Cut(sData, MKey))
        Expire_Option = Cut(sData, MKey)
        Expire_DT = Date_TS.set_SDT(Cut(sData, MKey))
        Pricing_Option = Cut(sData, MKey)
        Pricing_Amount = Cut(sData, MKey)
        Pricing_Pass_Amount_Into_Holiday = Cut(sData, MKey)
        Shutdown_Location = sBool(Cut(sData, MKey))
        Message_To_Op = Cut(sData, MKey)
        ETA_Option = Cut(sData, MKey)
        ETA_Amount = Cut(sData, MKey)
        ETA_Accounts_NOT_USED_IN_V3 = Cut(sData, MKey)
        Service_Option = Cut(sData, MKey)
        Service_Accounts = Cut(sData, MKey)
        ETA_Change_Type_Option = sInt(Cut(sData, MKey))
        Override_Disabled = sBool(Cut(sData, MKey))
        Title = Cut(sData, MKey)
        isHoliday = sBool(Cut(sData, MKey))
        Holiday_ID = sInt(Cut(sData, MKey))
        Version = sInt(Cut(sData, MKey))
        Zone_Requirements = Cut(sData, MKey)
        Account_Requirements = Cut(sData, MKey)
        Global_Target = sInt(Cut(sData, MKey))
        Repeat_Option = sInt(Cut(sData, MKey))

        ' An empty piece, or JSON that fails to parse, leaves Keywords as an empty list instead of
        ' throwing, so a record without keywords still loads.
        Keyword_Data = Cut(sData, MKey)
        Select Case Keyword_Data
            Case "" : Keywords = New List(Of Keyword__Detail)
            Case Else
                Try
                    Keywords = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Keyword__Detail))(Keyword_Data)
                Catch ex As Exception
                    Keywords = New List(Of Keyword__Detail)
                End Try
        End Select

        Category = Cut(sData, MKey)

        ' Uses the same fallback as keywords: empty or unreadable text gives an empty TimeCodes
        ' list.
        TimeCode_Data = Cut(sData, MKey)
        Select Case TimeCode_Data
            Case "" : TimeCodes = New List(Of Integer)
            Case Else
                Try
                    TimeCodes = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Integer))(TimeCode_Data)
                Catch ex As Exception
                    TimeCodes = New List(Of Integer)
                End Try
        End Select

        Message_To_Customer = Cut(sData, MKey)

        Return sData
    End Function

    ''' <summary>
    ''' Splits Service_Accounts on commas and skips empty pieces, so the trailing comma from
    ''' set_Task_Requirement_List adds no entry; e.g. "A,B," gives A and B.
    ''' </summary>
    Friend Function get_Task_Requirement_List() As List(Of String)
        Dim xlst As New List(Of String)
        Dim sData As String = Service_Accounts.Trim
        While Not String.IsNullOrEmpty(sData)
            Dim ss As String = Cut(sData, ",")
            If Not String.IsNullOrEmpty(ss) Then xlst.Add(ss)
        End While
        Return xlst
    End Function
    ''' <summary>
    ''' Every item is followed by a comma, so A and B become "A,B,". An empty list leaves
    ''' Service_Accounts empty, which makes has_Task_Requirements return False.
    ''' </summary>
    Friend Sub set_Task_Requirement_List(xlst As List(Of String))
        Dim s As String = ""
        For Each itm In xlst
            s &= itm & ","
        Next
        Service_Accounts = s
    End Sub
    Friend Function has_Task_Requirements() As Boolean
        Return Not String.IsNullOrEmpty(Service_Accounts)
    End Function

    ''' <summary>
    ''' Works like the task list but splits on "*t!", the form that set_Zone_Requirement_List and
    ''' Shift_To_V3 write.
    ''' </summary>
    Friend Function get_Zone_Requirement_List() As List(Of String)
        Dim xlst As New List(Of String)
        Dim sData As String = Zone_Requirements.Trim
        While Not String.IsNullOrEmpty(sData)
            Dim ss As String = Cut(sData, "*t!")
            If Not String.IsNullOrEmpty(ss) Then xlst.Add(ss)
        End While
        Return xlst
    End Function
    Friend Sub set_Zone_Requirement_List(xlst As List(Of String))
        Dim s As String = ""
        For Each itm In xlst
            s &= itm & "*t!"
        Next
        Zone_Requirements = s
    End Sub
    Friend Function has_Zone_Requirements() As Boolean
        Return Not String.IsNullOrEmpty(Zone_Requirements)
    End Function

    ''' <summary>
    ''' Account requirements use "*t!" like zones, e.g. "X*t!Y*t!" gives X and Y.
    ''' </summary>
    Friend Function get_Account_Requirement_List() As List(Of String)
        Dim xlst As New List(Of String)
        Dim sData As String = Account_Requirements.Trim
        While Not String.IsNullOrEmpty(sData)
            Dim ss As String = Cut(sData, "*t!")
            If Not String.IsNullOrEmpty(ss) Then xlst.Add(ss)
        End While
        Return xlst
    End Function
    Friend Sub set_Account_Requirement_List(xlst As List(Of String))
        Dim s As String = ""
        For Each itm In xlst
            s &= itm & "*t!"
        Next
        Account_Requirements = s
    End Sub
    Friend Function has_Account_Requirements() As Boolean
        Return Not String.IsNullOrEmpty(Account_Requirements)
    End Function
    ''' <summary>
    ''' A holiday override always shows the Date_TS.Pretty_Time form of Start_DT, whatever
    ''' Start_Option says. Otherwise the full date and time appear only when a start is set.
    ''' </summary>
    Friend Function get_Start_Friendly() As String
        If Me.Holiday_ID > 0 Then
            Return Date_TS.Pretty_Time(Start_DT)
        ElseIf Start_Option = DT_Options.DT_Used Then
            Return Start_DT.ToString
        Else
            Return "Start Instantly"
        End If
    End Function
    ''' <summary>
    ''' Mirrors get_Start_Friendly for Expire_DT, returning "Never Expires" when no expiry is set.
    ''' </summary>
    Friend Function get_Expire_Friendly() As String
        If Me.Holiday_ID > 0 Then
            Return Date_TS.Pretty_Time(Expire_DT)
        ElseIf Expire_Option = DT_Options.DT_Used Then
            Return Expire_DT.ToString
        Else
            Return "Never Expires"
        End If
    End Function

    ''' <summary>
    ''' Builds one entry per active setting, joined by two spaces or, with newlineentries, by line
    ''' breaks; the final Trim drops the separator after the last entry.
    ''' </summary>
    Friend Function get_Description(Optional newlineentries As Boolean = False) As String
        Dim s As String = ""
        Dim es As String
        Dim ss As String
        If newlineentries Then ss = vbNewLine Else ss = "  "
        If Shutdown_Location Then s &= "LOCATION SHUTDOWN" & ss
        If Me.Pricing_Option = Pricing_Options.Add_on_to_Price Then s &= "Quoted Amount Increasing by " & Pricing_Amount & ss
        If Me.Pricing_Option = Pricing_Options.Replace_Price Then s &= "Quoted Amount Replaced with " & Pricing_Amount & ss
        If Me.Pricing_Pass_Amount_Into_Holiday Then s &= "Additional as Holiday" & ss


        es = ETA_Accounts_NOT_USED_IN_V3.Trim
        ' Drops the last character, which for a list stored with a trailing comma is that comma,
        ' so "A,B," shows as "A,B".
        If es.Length > 0 Then es = es.Substring(0, es.Length - 1)

        ' Specific accounts and specific zones share one wording, and No_ETA_Changes adds nothing.
        Select Case Me.ETA_Option
            Case ETA_Options.Bump_ETAs
                If Me.ETA_Change_Type_Option = ETA_Change_Type_Options.All_ETAs Then
                    s &= "ETA Increased on All" & ss
                ElseIf Me.ETA_Change_Type_Option = ETA_Change_Type_Options.Specific_Accounts Or
                       Me.ETA_Change_Type_Option = ETA_Change_Type_Options.Specific_Zones Then
                    s &= "ETA Increased on " & es & ss
                End If
            Case ETA_Options.Replace_ETAs
                If Me.ETA_Change_Type_Option = ETA_Change_Type_Options.All_ETAs Then
                    s &= "ETA Replaced on All" & ss
                ElseIf Me.ETA_Change_Type_Option = ETA_Change_Type_Options.Specific_Accounts Or
                       Me.ETA_Change_Type_Option = ETA_Change_Type_Options.Specific_Zones Then
                    s &= "ETA Replaced on " & es & ss
                End If
            Case ETA_Options.No_ETA_Changes
        End Select


        If Not IsNothing(Keywords) AndAlso Keywords.Count > 0 Then
            For Each kw In Keywords
                s &= "Keyword (" & kw.getKeyWordSection & "): " & kw.Keyword & ss
            Next
        End If
        If Not String.IsNullOrEmpty(ETA_Amount) Then s &= "ETA Amt: " & ETA_Amount & ss
        ' Values are joined with commas and the last comma is cut, e.g. TimeCodes 3 and 7 give
        ' "TimeCode(s): 3,7". The Trim here applies to the whole text built so far.
        If TimeCodes.Count > 0 Then
            s &= "TimeCode(s): "
            For Each v In TimeCodes
                s &= v.ToString & ","
            Next
            s = s.Substring(0, s.Length - 1).Trim
            s &= ss
        End If
        es = Service_Accounts.Trim
        ' As with the ETA list, the trailing comma from set_Task_Requirement_List is removed, so
        ' "A,B," shows as "Services Shutodown: A,B".
        If es.Length > 0 Then es = es.Substring(0, es.Length - 1)
        If Me.Service_Option = Service_Options.Diable_Specific_Services Then s &= "Services Shutodown: " & es & ss
        If Me.Message_To_Op.Length > 0 Then s &= "Msg to Op: " & Me.Message_To_Op & ss
        If Me.Message_To_Customer.Length > 0 Then s &= "Msg to Customer: " & Me.Message_To_Customer & ss
        ' Disabled is put in front after everything else is built, so it is always the first
        ' entry.
        If Me.Override_Disabled Then s = "Disabled" & ss & s
        Return s.Trim
    End Function

    ''' <summary>
    ''' Adds ETA_Amount to each run of digits, e.g. "30 min" with amount 15 becomes "45 min". For
    ''' Each walks the text as it was on entry and builds the result one run of digits at a time.
    ''' </summary>
    Friend Sub increase_ETA(ByRef text As String)
        Dim s As String = text.Trim
        Dim num As String = ""
        Dim r As String = ""
        Dim value As Integer
        For Each c As Char In s
            If Char.IsDigit(c) Then
                num &= c
            Else
                If Not String.IsNullOrEmpty(num) Then
                    value = sInt(num) + sInt(Me.ETA_Amount)
                    r &= value.ToString
                    num = ""
                    value = 0
                End If
                r &= c
            End If
        Next

        ' Digits at the very end of the text have no following character to flush them, so they
        ' are added here; e.g. "20-30" with amount 10 gives "30-40".
        If Not String.IsNullOrEmpty(num) Then
            value = sInt(num) + sInt(Me.ETA_Amount)
            r &= value.ToString
        End If

        text = r
    End Sub
    ''' <summary>
    ''' Replaces every run of digits with the ETA_Amount text and keeps the other characters, e.g.
    ''' "30-45 min" with ETA_Amount "60" becomes "60-60 min". Leading and trailing spaces are
    ''' trimmed first.
    ''' </summary>
    Friend Sub flip_ETA(ByRef text As String)
        Dim s As String = text.Trim
        Dim num As String = ""
        Dim value As String = Me.ETA_Amount
        Dim r As String = ""
        For Each c As Char In s
            If Char.IsDigit(c) Then
                num &= c
            Else
                If Not String.IsNullOrEmpty(num) Then
                    r &= value
                    num = ""
                End If
                r &= c
            End If
        Next

        ' Flushes a digit run that ends the text, the same way increase_ETA does.
        If Not String.IsNullOrEmpty(num) Then
            r &= value
        End If

        text = r
    End Sub


    ''' <summary>
    ''' Adds a date line before the multi-line description. Both dates give "start - expire", only a
    ''' start gives "Starts at start", only an expiry gives "Expires at expire", and neither gives
    ''' no line.
    ''' </summary>
    Friend Function get_Description_Full() As String

        Dim s As String = ""
        If Start_Option <> DT_Options.DT_Not_Used Then s = get_Start_Friendly()

        If Expire_Option <> DT_Options.DT_Not_Used Then
            If String.IsNullOrEmpty(s) Then
                s = "Expires at " & get_Expire_Friendly()
            Else
                s &= " - " & get_Expire_Friendly()
            End If
        Else
            If Not String.IsNullOrEmpty(s) Then s = "Starts at " & s
        End If
        Return CStr(IIf(String.IsNullOrEmpty(s), "", s & vbNewLine) & get_Description(True))
    End Function


    ''' <summary>
    ''' Only the time of day of Start_DT and Expire_DT is used, placed on nowTD's date. The end is
    ''' inclusive to the last moment of the expiry minute, so with start 08:00 and expire 17:30 the
    ''' result is True at 17:30:40 and False at 17:31.
    ''' </summary>
    Friend Function is_Holiday_Time(nowTD As DateTime) As Boolean
        Dim StartTD As New DateTime(nowTD.Year, nowTD.Month, nowTD.Day, Start_DT.Hour, Start_DT.Minute, Start_DT.Second, 0)
        Dim ExpireTD As DateTime
        If nowTD < StartTD Then Return False
        ExpireTD = New DateTime(nowTD.Year, nowTD.Month, nowTD.Day, Expire_DT.Hour, Expire_DT.Minute, 59, 998)
        If nowTD <= ExpireTD Then Return True
        Return False

    End Function


    ''' <summary>
    ''' Turns the comma list in ETA_Accounts_NOT_USED_IN_V3 into account or zone requirements, as
    ''' ETA_Change_Type_Option chooses, and empties the old field; e.g. "A,B" with Specific_Zones
    ''' gives Zone_Requirements "A*t!B*t!".
    ''' </summary>
    Friend Sub Shift_To_V3()
        Dim xText As String
        Dim s As String

        If ETA_Change_Type_Option = ETA_Change_Type_Options.Specific_Accounts Then
            Dim xlst As New List(Of String)
            xText = ETA_Accounts_NOT_USED_IN_V3
            While Not String.IsNullOrEmpty(xText)
                s = Cut(xText, ",")
                If Not String.IsNullOrEmpty(s) Then xlst.Add(s)
            End While
            set_Account_Requirement_List(xlst)
            ETA_Accounts_NOT_USED_IN_V3 = ""
        ElseIf ETA_Change_Type_Option = ETA_Change_Type_Options.Specific_Zones Then
            Dim xlst As New List(Of String)
            xText = ETA_Accounts_NOT_USED_IN_V3
            While Not String.IsNullOrEmpty(xText)
                s = Cut(xText, ",")
                If Not String.IsNullOrEmpty(s) Then xlst.Add(s)
            End While
            set_Zone_Requirement_List(xlst)
            ETA_Accounts_NOT_USED_IN_V3 = ""
        End If

        ' An add-on price then targets public calls, and any task requirement turns on
        ' Shutdown_Location.
        If Pricing_Option = Pricing_Options.Add_on_to_Price Then Global_Target = Global_Targets.Public_Calls

        If Me.has_Task_Requirements Then Shutdown_Location = True

    End Sub

End Class


End Namespace
