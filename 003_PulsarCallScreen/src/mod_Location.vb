Public Module mod_Location
    Public Locs As strucLocHost
    Public Function TimeCode_Compile(ByRef tTC As strucTimeCodeSet) As String
        Dim sTemp As String = ""
        Dim iPos As Byte
        For iPos = 0 To 4
            With tTC.TC(iPos)
                sTemp &= .CDU & "<"
                sTemp &= .ETA & "<"
                sTemp &= .ETA_RC & "<"
                sTemp &= .Gas & "<"
                sTemp &= .JS & "<"
                sTemp &= .LP & "<"
                sTemp &= .TC & "<"
                sTemp &= .Time_Ends & "<"
                sTemp &= .Time_Starts & "<"
                sTemp &= .Used & "<"
                sTemp &= .Trunk & "<"
                sTemp &= .LS_Used & "<"
                sTemp &= .CDU_Used & "<"
                sTemp &= .TC_Used & "<"
                sTemp &= .JS_Used & "<"
                sTemp &= .Gas_Used & "<"
                sTemp &= .LP_Used & "<"
                sTemp &= .Trunk_Used & "<"
                sTemp &= .TC_Name & "<"
            End With
        Next iPos
        ' No leading count and no closing marker are written, unlike Area_Compile and
        ' Location_Compile. The reader relies on the fixed total of 95 fields instead.
        Return sTemp
    End Function
    ''' <summary>
    ''' Reads one set of five time codes from the front of sTC and leaves the rest in sTC.
    ''' Loc_Pointer is not part of the text and stays 0 in the result.
    ''' </summary>
    Public Function TimeCode_Decompile(ByRef sTC As String) As strucTimeCodeSet
        Dim tSet As strucTimeCodeSet
        Dim iPos As Byte
        ReDim tSet.TC(4)
        ' Five time codes of 19 fields each make 95 fields. Asking Split for at most 96 pieces
        ' keeps everything after the 95th "<" together in piece 95, so any records that follow
        ' stay intact.
        Dim sTemp() As String = sTC.Split(New Char() {"<"c}, 96)
        ' The unread remainder goes back through the ByRef argument, so the caller can parse the
        ' next record from it. A string with fewer than 95 delimiters has no piece 95, and this
        ' line then throws IndexOutOfRangeException.
        sTC = sTemp(95)
        ' iPos2 runs through pieces 0 to 94 across all five codes. For example, code 2 starts at
        ' piece 2 × 19 = 38, and its TC_Name is piece 56.
        Dim iPos2 As Integer = 0
        For iPos = 0 To 4
            With tSet.TC(iPos)
                ' Numeric fields go through Val, which reads leading digits and gives 0 for empty
                ' or non-numeric text. A damaged number therefore loads as 0 instead of failing.
                .CDU = Val(sTemp(iPos2))
                iPos2 += 1
                .ETA = sTemp(iPos2).Trim
                iPos2 += 1
                .ETA_RC = sTemp(iPos2).Trim
                iPos2 += 1
                .Gas = Val(sTemp(iPos2))
                iPos2 += 1
                .JS = Val(sTemp(iPos2))
                iPos2 += 1
                .LP = Val(sTemp(iPos2))
                iPos2 += 1
                .TC = Val(sTemp(iPos2))
                iPos2 += 1
                ' Time_Ends and Time_Starts are Date fields, so the text is converted on
                ' assignment, and text that is not a date VB can parse raises
                ' InvalidCastException. They are read in the same order, ends before starts, in
                ' which TimeCode_Compile writes them.
                .Time_Ends = sTemp(iPos2).Trim
                iPos2 += 1
                .Time_Starts = sTemp(iPos2).Trim
                iPos2 += 1
                ' Boolean fields are stored as text and converted on assignment. Text that is
                ' neither True/False nor a number raises InvalidCastException.
                .Used = sTemp(iPos2)
                iPos2 += 1
                .Trunk = sTemp(iPos2)
                iPos2 += 1
                .LS_Used = sTemp(iPos2)
                iPos2 += 1
                .CDU_Used = sTemp(iPos2)
                iPos2 += 1
                .TC_Used = sTemp(iPos2)
                iPos2 += 1
                .JS_Used = sTemp(iPos2)
                iPos2 += 1
                .Gas_Used = sTemp(iPos2)
                iPos2 += 1
                .LP_Used = sTemp(iPos2)
                iPos2 += 1
                .Trunk_Used = sTemp(iPos2)
                iPos2 += 1
                ' TC_Name is not trimmed, unlike ETA and ETA_RC, so leading and trailing spaces
                ' survive the round trip.
                .TC_Name = sTemp(iPos2)
                iPos2 += 1
            End With
        Next iPos
        Return tSet
    End Function
    Public Function Area_Compile(ByRef tArea As strucArea) As String
        Dim sTemp As String = ""
        sTemp &= 10 & "<"
        sTemp &= tArea.Area_Name & "<"
        sTemp &= tArea.Location_Num & "<"
        sTemp &= tArea.Message & "<"
        sTemp &= tArea.OOA_Charge & "<"
        sTemp &= tArea.OOA_Charge_night & "<"
        sTemp &= tArea.CoverType & "<"
        sTemp &= tArea.State_Initial & "<"
        sTemp &= tArea.Inside_Zone & "<"
        sTemp &= tArea.UID & "<"
        sTemp &= "juAfj4" & "<"
        Return sTemp
    End Function
    ''' <summary>
    ''' Reads one "&lt;" record that starts with its own field count, fills a strucArea and leaves
    ''' any following records in sArea. Location_Pointer is not read from the text but resolved
    ''' against Locs.Location.
    ''' </summary>
    Public Function Area_Decompile(ByRef sArea As String) As strucArea
        Dim tArea As New strucArea
        Dim iLen As Integer = 0
        ' If sArea holds no "<", IndexOf returns -1 and Substring raises
        ' ArgumentOutOfRangeException. An empty or fully consumed string therefore cannot be
        ' passed in.
        Dim sVer As String = sArea.Substring(0, sArea.IndexOf("<"))
        ' The leading count says how many fields belong to this record. Once it is taken off,
        ' piece 0 is Area_Name. Splitting into count + 1 pieces leaves the rest of the string in
        ' the last piece, which goes back through sArea. With a count of 10, pieces 0–9 are this
        ' record and piece 10 is the remainder.
        iLen = Val(CutIt(sArea, "<"))
        Dim sTemp() As String = sArea.Split(New Char() {"<"c}, iLen + 1)
        sArea = sTemp(iLen)
        Dim iPos As Integer = 0
        ' Piece layout for a count of 10: 0 Area_Name, 1 Location_Num, 2 Message, 3 OOA_Charge, 4
        ' OOA_Charge_night, 5 CoverType, 6 State_Initial, 7 Inside_Zone, 8 UID.
        tArea.Area_Name = sTemp(iPos).Trim
        iPos += 1
        tArea.Location_Num = Val(sTemp(iPos))
        iPos += 1
        Dim i As Integer
        ' Locs.Location must already be loaded. Slot 0 is never searched. If no ID_String matches,
        ' Location_Pointer stays 0. The text ID is compared with the numeric Location_Num after VB
        ' conversion.
        For i = 1 To Locs.Location.GetUpperBound(0)
            ' An ID_String that cannot convert to a number raises InvalidCastException here. The
            ' first match wins, so a duplicate ID later in the array is never chosen.
            If Locs.Location(i).ID_String = tArea.Location_Num Then
                tArea.Location_Pointer = i
                Exit For
            End If
        Next i
        tArea.Message = sTemp(iPos).Trim
        iPos += 1
        tArea.OOA_Charge = Val(sTemp(iPos))
        iPos += 1
        tArea.OOA_Charge_night = Val(sTemp(iPos))
        iPos += 1
        ' CoverType and Inside_Zone are Byte fields, so a value outside 0–255 raises
        ' OverflowException when the Val result is assigned.
        tArea.CoverType = Val(sTemp(iPos))
        iPos += 1
        tArea.State_Initial = sTemp(iPos)
        iPos += 1
        tArea.Inside_Zone = Val(sTemp(iPos))
        iPos += 1
        ' A count of 8 or less means the record has no UID, and UID keeps 0. The marker field in
        ' piece 9 is never read.
        If iLen > 8 Then
            tArea.UID = Val(sTemp(iPos))
            iPos += 1
        End If
        ' Fields that the short form does not carry, such as Tax_Rate and Dup, are returned with
        ' their default values.
        Return tArea
    End Function
    ''' <summary>
    ''' Each value is a character position in strucLocation.Settings, where "1" means on. Values
    ''' must stay unique, and position 0 is unused. Settings must be at least 123 characters long
    ''' for position 122 to be read or written.
    ''' </summary>
    Public Enum Loc_Settings
        ''' <summary>
        ''' Declaration order does not matter, because only each member's value picks the character.
        ''' No member uses 27, 29–32, 36–99 or 101–104, so those positions are free for a new
        ''' option. They must still exist in Settings whenever a higher position is read.
        ''' </summary>
        Techs_Can_Cancel_Disable = 1
        Techs_Can_GOA_Disable = 2
        Reminder__5min_Techs_Disable = 3
        Reminder__30min_Locksmiths = 6
        Reminder__10min_Techs = 21
        PP_Enabled = 4
        No_ETA_SendOuts = 5
        Accepts__Blocked = 7
        Accepts__ReSent = 15
        Tech_Assign_Sendouts = 8
        Zones_Required = 9
        Zones_Optional = 22
        ETA_Req__Only_Remind = 33
        Quote_Sendouts__Locksmith = 34
        Quote_Sendouts__Roadside = 35
        Accept_Cash = 10
        Accept_Check = 11
        Accept_Credit = 12
        Accept_Forced = 13
        Map_Used = 14
        No_Tire_Changes_Interstate = 16
        ETA_Req__SendTech_Disable = 17
        ETA__No_EDUs = 26
        Tech_Can__Open_Trunks = 18
        LS_Activate__ResReKey = 100
        LS_Can__Safe_Boltdown_200lbs = 105
        LS_Can__Safe_Install = 106
        LS_Can__Safe_Unlock = 107
        LS_Can__Cut_Locks = 108
        LS_Can__Motorcycles = 109
        LS_Can__ATV = 110
        LS_Can__Scooters = 111
        LS_Can__CCTV = 112
        LS_Can__Access_Control__Standalone = 113
        LS_Can__Access_Control__Hardwired = 114
        LS_Can__Transponder = 115
        LS_Can__Automotive = 116
        LS_Can__Commercial__High_Security = 117
        LS_Can__Commercial__Hinges_Pivots = 118
        LS_Can__Door_Closers = 119
        LS_Can__Replace_Doors = 120
        LS_Can__Exit_Devices = 121
        LS_Parts__Required = 122
        Pricing__Extra_Services_Include_ServChrg = 19
        Pricing__Free_Pet_Unlocking = 20
        Pricing__Discount__Per_Police_10 = 23
        Shutdown_Location = 24
        NewCodes_Active = 25
        NewPricing_Active = 28
    End Enum
    Public Function Location_Compile(ByRef tLoc As strucLocation) As String
        Dim sTemp As String = ""
        sTemp &= 150 & "<"
        ' No text field may contain "<". One that does splits into two pieces on reading and
        ' shifts every later field by one.
        sTemp &= tLoc.Loc_Info & "<"
        ' ToArgb gives a signed 32-bit value with alpha in the top byte, so opaque colors are
        ' written as negative numbers. Opaque white, for example, becomes -1.
        sTemp &= tLoc.Color_Back.ToArgb & "<"
        sTemp &= tLoc.Color_Fore.ToArgb & "<"
        sTemp &= tLoc.ETA_RC & "<"
        sTemp &= tLoc.ID_String & "<"
        sTemp &= tLoc.ID_Num & "<"
        sTemp &= tLoc.Loc_Name & "<"
        sTemp &= tLoc.Night_Start & "<"
        sTemp &= tLoc.PP & "<"
        sTemp &= tLoc.State_Initial & "<"
        sTemp &= tLoc.Loc_Initial & "<"
        sTemp &= tLoc.AcceptCash & "<"
        sTemp &= tLoc.AcceptChecks & "<"
        sTemp &= tLoc.AcceptCredit & "<"
        sTemp &= tLoc.TC_Day(1) & "<"
        sTemp &= tLoc.TC_Day(2) & "<"
        sTemp &= tLoc.TC_Day(3) & "<"
        sTemp &= tLoc.TC_Day(4) & "<"
        sTemp &= tLoc.TC_Day(5) & "<"
        sTemp &= tLoc.TC_Day(6) & "<"
        sTemp &= tLoc.TC_Day(7) & "<"
        sTemp &= tLoc.Add_Delay_11or12 & "<"
        sTemp &= tLoc.Add_Delay_13UP & "<"
        sTemp &= tLoc.Add_Delay_3or4 & "<"
        sTemp &= tLoc.Add_Delay_5or6 & "<"
        sTemp &= tLoc.Add_Delay_7or8 & "<"
        sTemp &= tLoc.Add_Delay_9or10 & "<"
        sTemp &= tLoc.TimeAdj & "<"
        Dim iPos As Byte
        ' Thirty fields in all, and Discount(0) is never written.
        For iPos = 1 To 10
            sTemp &= tLoc.Discount(iPos).Amount & "<"
            sTemp &= tLoc.Discount(iPos).Title & "<"
            sTemp &= tLoc.Discount(iPos).Used & "<"
        Next iPos
        ' Discount, Referrals and the tax arrays are indexed from 1, so Setup must have sized them
        ' before this runs.
        For iPos = 1 To 15
            sTemp &= tLoc.Referrals(iPos) & "<"
        Next iPos
        sTemp &= tLoc.Map_Name & "<"
        sTemp &= tLoc.Map_Date & "<"
        sTemp &= tLoc.Map_Used & "<"
        sTemp &= tLoc.Sch_Name & "<"
        sTemp &= tLoc.Sch_Date & "<"
        sTemp &= tLoc.Block_ETA_Sendouts & "<"
        sTemp &= tLoc.BB_Send_Assign & "<"
        sTemp &= tLoc.BB_Send_Cancel & "<"
        sTemp &= tLoc.BB_Send_Accepted_Close & "<"
        sTemp &= tLoc.BB_Tech_Assign & "<"
        sTemp &= tLoc.Target_SMTP_Server & "<"
        ' Tax_Name and Tax_Amount are written interleaved, name then amount for each index, and
        ' are read back the same way.
        For iPos = 1 To 10
            sTemp &= tLoc.Tax_Name(iPos) & "<"
            sTemp &= tLoc.Tax_Amount(iPos) & "<"
        Next iPos
        sTemp &= tLoc.Note_CDU & "<"
        sTemp &= tLoc.Note_Gas & "<"
        sTemp &= tLoc.Note_JS & "<"
        sTemp &= tLoc.Note_LS & "<"
        sTemp &= tLoc.Note_Pick & "<"
        sTemp &= tLoc.Note_Tire & "<"
        sTemp &= tLoc.Note_Trunk & "<"
        sTemp &= tLoc.Tax_Style & "<"
        sTemp &= tLoc.Req_Zones & "<"
        sTemp &= tLoc.Area_Codes & "<"
        sTemp &= tLoc.LS_Instructions & "<"
        sTemp &= tLoc.Locksmith_Reminder & "<"
        sTemp &= tLoc.Accept_Resendouts & "<"
        sTemp &= tLoc.Scheduled_Techs & "<"
        sTemp &= tLoc.Scheduled_Titles & "<"
        sTemp &= tLoc.Scheduled_Zones & "<"
        sTemp &= tLoc.Mapped_Zones & "<"
        sTemp &= tLoc.Forced_Payments & "<"
        sTemp &= tLoc.BlockAccepts & "<"
        sTemp &= tLoc.Office_Number & "<"
        sTemp &= tLoc.Office_Fax_Number & "<"
        sTemp &= tLoc.Techs_Can_Cancel & "<"
        sTemp &= tLoc.Techs_Can_GOA & "<"
        sTemp &= tLoc.Techs_Required_Mileage & "<"
        sTemp &= tLoc.Interstates & "<"
        sTemp &= tLoc.LS_Res_ReKey & "<"
        sTemp &= tLoc.Single_Accept & "<"
        sTemp &= tLoc.Location_OPS & "<"
        sTemp &= tLoc.Pay_Adjustments & "<"
        sTemp &= tLoc.Holiday_Extra & "<"
        sTemp &= tLoc.Location_Pointer & "<"
        sTemp &= tLoc.LS_Res_Active & "<"
        sTemp &= tLoc.LS_Auto_Active & "<"
        sTemp &= tLoc.LS_Res_Pricing & "<"
        ' Settings goes out as one field holding all of the option characters.
        sTemp &= tLoc.Settings & "<"
        sTemp &= tLoc.TimeCode_Info & "<"
        sTemp &= tLoc.Overall_Price_Increase & "<"
        sTemp &= tLoc.Population & "<"
        sTemp &= tLoc.Primary_Center & "<"
        sTemp &= tLoc.FOO_Adjustment & "<"
        sTemp &= tLoc.Email_Alerts & "<"
        ' Only this text is written, not Services itself. Edits to Services are kept only after
        ' they are compiled back into Services_Block.
        sTemp &= tLoc.Services_Block & "<"
        sTemp &= tLoc.Pal_Check & "<"
        sTemp &= tLoc.Override & "<"
        sTemp &= tLoc.Disabled_Message & "<"
        sTemp &= tLoc.Biggest_City & "<"
        sTemp &= tLoc.Country & "<"
        sTemp &= tLoc.Tech_Activation & "<"
        sTemp &= tLoc.LS_Pricing_Codes & "<"
        sTemp &= "juAfj4" & "<"
        iPos = 0
        Return sTemp
    End Function
    ''' <summary>
    ''' Reads one location from the front of sLoc, leaves any following text in sLoc, and returns it
    ''' with Setup already applied. Services is rebuilt from Services_Block at the end, so a caller
    ''' gets both the raw text and the parsed entries.
    ''' </summary>
    Public Function Location_DeCompile(ByRef sLoc As String) As strucLocation
        Dim tLoc As New strucLocation
        ' Setup must run before the reads below, which fill TC_Day(1–7), Discount(1–10),
        ' Referrals(1–15) and the tax arrays (1–10).
        tLoc.Setup()
        ' The record ends at the marker that Location_Compile writes last. No field,
        ' Services_Block included, may contain "juAfj4<".
        Dim sTemp As String = Cut(sLoc, "juAfj4<")
        ' The first field is the leading value that Location_Compile writes. The parse below
        ' depends only on field order, not on this value.
        Dim sVers As String = Cut(sTemp, "<")
        tLoc.Loc_Info = Cut(sTemp, "<").Trim
        ' Colors round-trip through their 32-bit ARGB value, alpha included.
        tLoc.Color_Back = Color.FromArgb(Val(Cut(sTemp, "<")))
        tLoc.Color_Fore = Color.FromArgb(Val(Cut(sTemp, "<")))
        tLoc.ETA_RC = Cut(sTemp, "<").Trim
        tLoc.ID_String = Cut(sTemp, "<").Trim
        ' ID_Num is a Single assigned straight from text, not through Val, so an empty or
        ' non-numeric field raises InvalidCastException.
        tLoc.ID_Num = Cut(sTemp, "<").Trim
        tLoc.Loc_Name = Cut(sTemp, "<").Trim
        ' Val returns 0 for an empty or non-numeric field, so a missing numeric field loads as 0.
        tLoc.Night_Start = Val(Cut(sTemp, "<"))
        tLoc.PP = Cut(sTemp, "<").Trim
        tLoc.State_Initial = Cut(sTemp, "<").Trim
        tLoc.Loc_Initial = Cut(sTemp, "<").Trim
        ' An empty Boolean field raises InvalidCastException on assignment.
        tLoc.AcceptCash = Cut(sTemp, "<").Trim
        tLoc.AcceptChecks = Cut(sTemp, "<").Trim
        tLoc.AcceptCredit = Cut(sTemp, "<").Trim
        ' TC_Day entries are Integer and go through Val, so an empty field loads as 0.
        tLoc.TC_Day(1) = Val(Cut(sTemp, "<"))
        tLoc.TC_Day(2) = Val(Cut(sTemp, "<"))
        tLoc.TC_Day(3) = Val(Cut(sTemp, "<"))
        tLoc.TC_Day(4) = Val(Cut(sTemp, "<"))
        tLoc.TC_Day(5) = Val(Cut(sTemp, "<"))
        tLoc.TC_Day(6) = Val(Cut(sTemp, "<"))
        tLoc.TC_Day(7) = Val(Cut(sTemp, "<"))
        ' The Add_Delay fields are Byte, so a stored value above 255 or below 0 raises
        ' OverflowException here.
        tLoc.Add_Delay_11or12 = Val(Cut(sTemp, "<"))
        tLoc.Add_Delay_13UP = Val(Cut(sTemp, "<"))
        tLoc.Add_Delay_3or4 = Val(Cut(sTemp, "<"))
        tLoc.Add_Delay_5or6 = Val(Cut(sTemp, "<"))
        tLoc.Add_Delay_7or8 = Val(Cut(sTemp, "<"))
        tLoc.Add_Delay_9or10 = Val(Cut(sTemp, "<"))
        tLoc.TimeAdj = Val(Cut(sTemp, "<"))
        Dim iPos As Byte
        For iPos = 1 To 10
            ' Amount and Title are strings. Used is Boolean and converts from the "True"/"False"
            ' text that Location_Compile wrote.
            tLoc.Discount(iPos).Amount = Cut(sTemp, "<").Trim
            tLoc.Discount(iPos).Title = Cut(sTemp, "<").Trim
            tLoc.Discount(iPos).Used = Cut(sTemp, "<").Trim
        Next iPos
        For iPos = 1 To 15
            tLoc.Referrals(iPos) = Cut(sTemp, "<").Trim
        Next iPos
        tLoc.Map_Name = Cut(sTemp, "<").Trim
        ' Map_Date and Sch_Date convert from text to Date on assignment, so the stored text must
        ' be a date VB can parse.
        tLoc.Map_Date = Cut(sTemp, "<").Trim
        tLoc.Map_Used = Cut(sTemp, "<").Trim
        tLoc.Sch_Name = Cut(sTemp, "<").Trim
        tLoc.Sch_Date = Cut(sTemp, "<").Trim
        tLoc.Block_ETA_Sendouts = Cut(sTemp, "<").Trim
        tLoc.BB_Send_Assign = Cut(sTemp, "<").Trim
        tLoc.BB_Send_Cancel = Cut(sTemp, "<").Trim
        tLoc.BB_Send_Accepted_Close = Cut(sTemp, "<").Trim
        tLoc.BB_Tech_Assign = Cut(sTemp, "<").Trim
        ' Target_SMTP_Server and, further down, Tax_Style are Byte fields assigned from text. An
        ' empty or non-numeric field raises InvalidCastException, and a number above 255 raises
        ' OverflowException.
        tLoc.Target_SMTP_Server = Cut(sTemp, "<").Trim
        For iPos = 1 To 10
            tLoc.Tax_Name(iPos) = Cut(sTemp, "<").Trim
            tLoc.Tax_Amount(iPos) = Cut(sTemp, "<").Trim
        Next iPos
        tLoc.Note_CDU = Cut(sTemp, "<").Trim
        tLoc.Note_Gas = Cut(sTemp, "<").Trim
        tLoc.Note_JS = Cut(sTemp, "<").Trim
        tLoc.Note_LS = Cut(sTemp, "<").Trim
        tLoc.Note_Pick = Cut(sTemp, "<").Trim
        tLoc.Note_Tire = Cut(sTemp, "<").Trim
        tLoc.Note_Trunk = Cut(sTemp, "<").Trim
        tLoc.Tax_Style = Cut(sTemp, "<").Trim
        tLoc.Req_Zones = Cut(sTemp, "<").Trim
        tLoc.Area_Codes = Cut(sTemp, "<").Trim
        tLoc.LS_Instructions = Cut(sTemp, "<").Trim
        tLoc.Locksmith_Reminder = Cut(sTemp, "<").Trim
        tLoc.Accept_Resendouts = Cut(sTemp, "<").Trim
        tLoc.Scheduled_Techs = Cut(sTemp, "<").Trim
        tLoc.Scheduled_Titles = Cut(sTemp, "<").Trim
        tLoc.Scheduled_Zones = Cut(sTemp, "<").Trim
        tLoc.Mapped_Zones = Cut(sTemp, "<").Trim
        tLoc.Forced_Payments = Cut(sTemp, "<").Trim
        tLoc.BlockAccepts = Cut(sTemp, "<").Trim
        tLoc.Office_Number = Cut(sTemp, "<").Trim
        tLoc.Office_Fax_Number = Cut(sTemp, "<").Trim
        tLoc.Techs_Can_Cancel = Cut(sTemp, "<").Trim
        tLoc.Techs_Can_GOA = Cut(sTemp, "<").Trim
        tLoc.Techs_Required_Mileage = Cut(sTemp, "<").Trim
        tLoc.Interstates = Cut(sTemp, "<").Trim
        tLoc.LS_Res_ReKey = Cut(sTemp, "<").Trim
        tLoc.Single_Accept = Cut(sTemp, "<").Trim
        tLoc.Location_OPS = Cut(sTemp, "<").Trim
        tLoc.Pay_Adjustments = Cut(sTemp, "<").Trim
        tLoc.Holiday_Extra = Cut(sTemp, "<").Trim
        ' Location_Pointer goes through Val, so an empty field loads as 0.
        tLoc.Location_Pointer = Val(Cut(sTemp, "<"))
        tLoc.LS_Res_Active = Cut(sTemp, "<").Trim
        tLoc.LS_Auto_Active = Cut(sTemp, "<").Trim
        tLoc.LS_Res_Pricing = Cut(sTemp, "<").Trim
        tLoc.Settings = Cut(sTemp, "<").Trim
        tLoc.TimeCode_Info = Cut(sTemp, "<").Trim
        tLoc.Overall_Price_Increase = Val(Cut(sTemp, "<"))
        tLoc.Population = Val(Cut(sTemp, "<"))
        ' From here on the fields are not trimmed, so any spaces around them are kept.
        tLoc.Primary_Center = Cut(sTemp, "<")
        tLoc.FOO_Adjustment = Cut(sTemp, "<")
        tLoc.Email_Alerts = Cut(sTemp, "<")
        tLoc.Services_Block = Cut(sTemp, "<")
        tLoc.Pal_Check = Cut(sTemp, "<")
        tLoc.Override = Cut(sTemp, "<")
        tLoc.Disabled_Message = Cut(sTemp, "<")
        tLoc.Biggest_City = Cut(sTemp, "<")
        tLoc.Country = Cut(sTemp, "<")
        ' Tech_Activation is converted through sBool, not by direct assignment like the earlier
        ' Boolean fields.
        tLoc.Tech_Activation = sBool(Cut(sTemp, "<"))
        tLoc.LS_Pricing_Codes = Cut(sTemp, "<")
        ' Services(0) is left unused, and parsed services start at index 1.
        ReDim Preserve tLoc.Services(0)
        ' An empty Services_Block leaves Services with only the unused slot 0.
        If tLoc.Services_Block <> "" Then
            Dim sT As String = tLoc.Services_Block
            Dim i As Integer = 0
            Do Until sT = ""
                i += 1
                ReDim Preserve tLoc.Services(i)
                tLoc.Services(i).Decompile(sT)
            Loop
        End If
        iPos = 0
        Return tLoc
    End Function
    Public Structure strucLocation
        Public Loc_Name As String
        Public Color_Fore As Color
        Public Color_Back As Color
        Public Color_Fore_R As Byte
        Public Color_Fore_G As Byte
        Public Color_Fore_B As Byte
        Public Color_Back_R As Byte
        Public Color_Back_G As Byte
        Public Color_Back_B As Byte
        Public ID_String As String
        Public ID_Num As Single
        Public TimeAdj As Single
        Public PP As Boolean
        Public State_Initial As String
        Public Loc_Initial As String
        Public ETA_RC As String
        Public Night_Start As Byte
        Public TC_Day() As Integer
        Public Discount() As strucDiscount
        Public Referrals() As String
        Public AcceptCash As Boolean
        Public AcceptChecks As Boolean
        Public AcceptCredit As Boolean
        Public Loc_Info As String
        Public Tax_Name() As String
        Public Tax_Amount() As Double
        Public Note_CDU As String
        Public Note_JS As String
        Public Note_LS As String
        Public Note_Pick As String
        Public Note_Gas As String
        Public Note_Trunk As String
        Public Note_Tire As String
        Public Add_Delay_3or4 As Byte
        Public Add_Delay_5or6 As Byte
        Public Add_Delay_7or8 As Byte
        Public Add_Delay_9or10 As Byte
        Public Add_Delay_11or12 As Byte
        Public Add_Delay_13UP As Byte
        Public Pal_Check As String
        Public Biggest_City As String
        Public Country As String
        Public Req_Zones As Boolean
        Public Area_Codes As String
        Public Map_Name As String
        Public Map_Date As Date
        Public Map_Used As Boolean
        Public Sch_Name As String
        Public Sch_Date As Date
        Public Block_ETA_Sendouts As Boolean
        Public BB_Send_Assign As Boolean
        Public BB_Send_Cancel As Boolean
        Public BB_Send_Accepted_Close As Boolean
        Public BB_Tech_Assign As Boolean
        Public Target_SMTP_Server As Byte
        Public Tax_Style As Byte
        Public LS_Instructions As String
        Public Accept_Resendouts As Boolean
        Public Locksmith_Reminder As Boolean
        Public Scheduled_Techs As String
        Public Scheduled_Zones As String
        Public Scheduled_Titles As String
        Public Mapped_Zones As String
        Public Forced_Payments As Boolean
        Public Tech_Activation As Boolean
        Public Office_Number As String
        Public Office_Fax_Number As String
        Public Techs_Can_Cancel As Boolean
        Public Techs_Can_GOA As Boolean
        Public Techs_Required_Mileage As Boolean
        Public Interstates As String
        Public LS_Res_ReKey As String
        Public Single_Accept As Boolean
        Public Location_OPS As String
        Public BlockAccepts As Boolean
        Public Pay_Adjustments As String
        Public Location_Pointer As Single
        Public Map_Overlook As String
        Public TimeCode_Info As String
        Public Settings As String
        Public LS_Res_Active As Boolean
        Public LS_Auto_Active As Boolean
        Public Primary_Center As String
        Public FOO_Adjustment As String
        Public Email_Alerts As String
        Public Services_Block As String
        Public Override As String
        Public Disabled_Message As String
        Public Map_NeedUpdate As Boolean
        Public Active_Units() As strucUnits
        Public Call_ID As Integer
        Public Call_ID_Day As Byte
        Public Services() As strucServices
        Public LS_Pricing_Codes As String
        Public LS_Res_Pricing As String
        Public LS_Auto_Pricing As String
        Public LS_Extras As String
        Public Overall_Price_Increase As Double
        Public Population As Long
        Public Holiday_Extra As String
        ''' <summary>
        ''' Used indexes start at 1: TC_Day 1–7, Discount and the tax arrays 1–10, Referrals 1–15.
        ''' Index 0 is spare. Calling this again clears any values already in these arrays.
        ''' </summary>
        Public Sub Setup()
            ReDim TC_Day(7)
            ReDim Discount(10)
            ReDim Referrals(15)
            ReDim Tax_Name(10)
            ReDim Tax_Amount(10)
            ReDim Active_Units(0)
            ReDim Services(0)
        End Sub
        ''' <summary>
        ''' Reports one option from Settings and returns True only when the character at the
        ''' option's value is "1". Any other character counts as off. For example, with Settings
        ''' "0000000000100", Loc_Set(Accept_Cash) reads index 10 and returns True.
        ''' </summary>
        Public Function Loc_Set(ByVal s As Loc_Settings) As Boolean
            ' Comparing a String with Nothing by = is also true for "". An empty Settings
            ' therefore reports every option as off.
            If Settings = Nothing Then Return False
            ' If Settings is shorter than s + 1 characters, this throws
            ' ArgumentOutOfRangeException.
            If Settings.Substring(s, 1) = "1" Then
                Return True
            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Writes one option into Settings and is the counterpart of Loc_Set. It neither grows nor
        ''' pads Settings, so the string must be long enough for the highest option before that
        ''' option is set.
        ''' </summary>
        Public Sub Set_Loc(ByVal s As Loc_Settings, ByVal oChange As Boolean)
            ' Only position s is replaced. For example, Settings "00000000000" with s =
            ' Accept_Cash (10) becomes "00000000001". Settings must already hold at least s + 1
            ' characters, and Nothing throws.
            Settings = Settings.Substring(0, s) & IIf(oChange, "1", "0") & Settings.Substring(s + 1)
        End Sub
        ''' <summary>
        ''' TimeCode_Info starts with a header of a version and five numbers. Groups of 20 fields
        ''' follow, or 22 when the version is 3, all separated by "*". Any "ð" counts as the same
        ''' separator.
        ''' </summary>
        Public Function Decompile_TimeCode() As strucTC
            Dim tTC As New strucTC
            Dim sTemp As String = TimeCode_Info.Trim
            sTemp = sTemp.Replace("ð", "*")
            ' The version is the first header value. Only version 3 adds the day string and
            ' EDU_ETA to each group, so a wrong version shifts every later field.
            Dim iVer As Integer = Val(CutIt(sTemp, "*"))
            Dim iCount As Integer = 0
            ' A header value may carry a "%", which is removed before Val.
            tTC.ReKey_Tax = Val(CutIt(sTemp, "*").Replace("%", ""))
            tTC.ExrtaDupCharge = Val(CutIt(sTemp, "*").Replace("%", ""))
            tTC.Keys_Per_Job = Val(CutIt(sTemp, "*").Replace("%", ""))
            tTC.ReKeyWithOut = Val(CutIt(sTemp, "*").Replace("%", ""))
            tTC.ReKeyWith = Val(CutIt(sTemp, "*").Replace("%", ""))
            ' Parsing runs until the text is used up or a group has an empty name. iCount numbers
            ' the groups from 1, so the first group lands in TC(1).
            Do Until sTemp = ""
                iCount += 1
                ' The slot is added before the name is checked. When parsing stops at an empty
                ' name, the last entry of TC is blank, so consumers must skip entries without a
                ' Name. TC(0) is unused. With no groups at all, TC stays Nothing.
                ReDim Preserve tTC.TC(iCount)
                ' DaysAffected uses indexes 1–7, and index 0 is unused.
                ReDim Preserve tTC.TC(iCount).DaysAffected(7)
                With tTC.TC(iCount)
                    Dim sDBD As String
                    .Name = CutIt(sTemp, "*")
                    If .Name = Nothing Then Exit Do
                    ' Time_Start and Time_End are Date fields, so their text converts on
                    ' assignment and must be a date VB can parse.
                    .Time_Start = CutIt(sTemp, "*")
                    .Time_End = CutIt(sTemp, "*")
                    .Day_Start = CutIt(sTemp, "*")
                    .Day_End = CutIt(sTemp, "*")
                    .Tech_ServiceCharge = Val(CutIt(sTemp, "*"))
                    .LS_ServiceCharge = Val(CutIt(sTemp, "*"))
                    .LS_Avail = CutIt(sTemp, "*")
                    .Core_ETA = CutIt(sTemp, "*")
                    .Account_ETA = CutIt(sTemp, "*")
                    ' TC_ID is a Byte assigned from text, so it must be a number from 0 to 255, or
                    ' the assignment throws.
                    .TC_ID = CutIt(sTemp, "*")
                    .Services = CutIt(sTemp, "*")
                    .ReKey = Val(CutIt(sTemp, "*"))
                    .Charge_CDU = Val(CutIt(sTemp, "*"))
                    .Charge_Jump = Val(CutIt(sTemp, "*"))
                    .Charge_Tire = Val(CutIt(sTemp, "*"))
                    .Charge_Gas = Val(CutIt(sTemp, "*"))
                    .Charge_Trunk = Val(CutIt(sTemp, "*"))
                    .Charge_Pick = Val(CutIt(sTemp, "*"))
                    .Charge_Bat = Val(CutIt(sTemp, "*"))
                    ' Services is read by position, 0 for CDU through 6 for Bat. It must hold at
                    ' least seven characters, or Substring throws.
                    .Used_CDU = IIf(.Services.Substring(0, 1) = "1", True, False)
                    .Used_Jump = IIf(.Services.Substring(1, 1) = "1", True, False)
                    .Used_Tire = IIf(.Services.Substring(2, 1) = "1", True, False)
                    .Used_Gas = IIf(.Services.Substring(3, 1) = "1", True, False)
                    .Used_Trunk = IIf(.Services.Substring(4, 1) = "1", True, False)
                    .Used_Pick = IIf(.Services.Substring(5, 1) = "1", True, False)
                    .Used_Bat = IIf(.Services.Substring(6, 1) = "1", True, False)
                    ' Only version 3 groups carry the two extra fields, read after the seven
                    ' charges: the day string, then EDU_ETA. In other versions EDU_ETA stays
                    ' Nothing.
                    If iVer = 3 Then
                        sDBD = CutIt(sTemp, "*")
                        .EDU_ETA = CutIt(sTemp, "*")
                    Else
                        sDBD = ""
                    End If
                    ' With no day string, days run from Day_Start to Day_End inclusive and wrap
                    ' from 7 back to 1. For example, 6 to 2 marks 6, 7, 1 and 2, and equal values
                    ' mark a single day. Both must be 1–7, or the loop can index past 7 or never
                    ' reach Day_End.
                    If sDBD = "" Then
                        Dim i As Byte = Val(.Day_Start)
                        Do Until i = Val(.Day_End)
                            .DaysAffected(i) = True
                            i += 1
                            If i = 8 Then i = 1
                        Loop
                        ' The loop stops before marking Day_End, so this line marks it. It also
                        ' covers the case where Day_Start equals Day_End and the loop never runs.
                        .DaysAffected(i) = True
                    Else
                        ' The version 3 day string holds seven "0"/"1" characters, the first one
                        ' for day 1.
                        .DaysAffected(1) = IIf(sDBD.Substring(0, 1) = "1", True, False)
                        .DaysAffected(2) = IIf(sDBD.Substring(1, 1) = "1", True, False)
                        .DaysAffected(3) = IIf(sDBD.Substring(2, 1) = "1", True, False)
                        .DaysAffected(4) = IIf(sDBD.Substring(3, 1) = "1", True, False)
                        .DaysAffected(5) = IIf(sDBD.Substring(4, 1) = "1", True, False)
                        .DaysAffected(6) = IIf(sDBD.Substring(5, 1) = "1", True, False)
                        .DaysAffected(7) = IIf(sDBD.Substring(6, 1) = "1", True, False)
                    End If
                End With
            Loop
            Return tTC
        End Function
    End Structure
    ''' <summary>
    ''' A service is stored as one block. The block holds a header (Title, ID, Description,
    ''' Detail_Data) and then one section per detail. "oo45Pf" ends each field, "yq8Hfx" ends each
    ''' section and "o114k" ends the block.
    ''' </summary>
    Public Structure strucServices
        Public Detail_Data As String
        Public Title As String
        Public ID As Long
        Public Description As String
        Public Details() As strucService_Detail
        ''' <summary>
        ''' Reads one service block from the front of s into this instance and leaves the remainder
        ''' in s. The header fills Title, ID, Description and Detail_Data, and every later section
        ''' becomes a detail. Details is cut back to slot 0 first, so details from an earlier call
        ''' do not survive.
        ''' </summary>
        Public Sub Decompile(ByRef s As String)
            Dim iPos As Integer = 0
            Dim sTemp, sDaysS As String
            Dim sBlock As String = ""
            ' One call reads a single block, up to "o114k".
            sBlock = Cut(s, "o114k")
            sTemp = Cut(sBlock, "yq8Hfx")
            Title = Cut(sTemp, "oo45Pf")
            ' ID goes through Val, so an empty or non-numeric ID loads as 0.
            ID = Val(Cut(sTemp, "oo45Pf"))
            Description = Cut(sTemp, "oo45Pf")
            Detail_Data = Cut(sTemp, "oo45Pf")
            ReDim Preserve Details(0)
            ' Each section after the header becomes Details(1), Details(2) and so on, while
            ' Details(0) stays empty.
            Do Until sBlock = Nothing
                sTemp = Cut(sBlock, "yq8Hfx")
                iPos += 1
                ReDim Preserve Details(iPos)
                With Details(iPos)
                    .Title = Cut(sTemp, "oo45Pf")
                    .Time_Start = Cut(sTemp, "oo45Pf")
                    .Time_End = Cut(sTemp, "oo45Pf")
                    ' Time_Code_ID and the three charges go through Val. The time fields convert
                    ' from text to Date on assignment.
                    .Time_Code_ID = Val(Cut(sTemp, "oo45Pf"))
                    .ETA_EDU = Cut(sTemp, "oo45Pf")
                    .ETA_Core = Cut(sTemp, "oo45Pf")
                    .ETA_Acc = Cut(sTemp, "oo45Pf")
                    .Charge_Service = Val(Cut(sTemp, "oo45Pf"))
                    .Charge_Additional = Val(Cut(sTemp, "oo45Pf"))
                    .Charge_Full = Val(Cut(sTemp, "oo45Pf"))
                    .Shutdown_Message = Cut(sTemp, "oo45Pf")
                    sDaysS = CutIt(sTemp, "oo45Pf")
                    ' Days here uses indexes 0–6 for the first to seventh character, unlike
                    ' DaysAffected in strucNTC, which uses 1–7. The day string needs seven
                    ' characters, or indexing throws.
                    ReDim Preserve .Days(6)
                    .Days(0) = IIf(sDaysS(0) = "1", True, False)
                    .Days(1) = IIf(sDaysS(1) = "1", True, False)
                    .Days(2) = IIf(sDaysS(2) = "1", True, False)
                    .Days(3) = IIf(sDaysS(3) = "1", True, False)
                    .Days(4) = IIf(sDaysS(4) = "1", True, False)
                    .Days(5) = IIf(sDaysS(5) = "1", True, False)
                    .Days(6) = IIf(sDaysS(6) = "1", True, False)
                End With
            Loop
        End Sub
        Public Function Compile() As String
            Dim sTemp As String = ""
            Dim iPos As Integer
            Dim iPos2 As Integer
            sTemp &= Title & "oo45Pf"
            sTemp &= ID & "oo45Pf"
            sTemp &= Description & "oo45Pf"
            sTemp &= Detail_Data & "oo45Pf"
            sTemp &= "yq8Hfx"
            For iPos = 1 To Details.GetUpperBound(0)
                With Details(iPos)
                    If .Title = Nothing Then Continue For
                    sTemp &= .Title & "oo45Pf"
                    sTemp &= .Time_Start & "oo45Pf"
                    sTemp &= .Time_End & "oo45Pf"
                    sTemp &= .Time_Code_ID & "oo45Pf"
                    sTemp &= .ETA_EDU & "oo45Pf"
                    sTemp &= .ETA_Core & "oo45Pf"
                    sTemp &= .ETA_Acc & "oo45Pf"
                    sTemp &= .Charge_Service & "oo45Pf"
                    sTemp &= .Charge_Additional & "oo45Pf"
                    sTemp &= .Charge_Full & "oo45Pf"
                    sTemp &= .Shutdown_Message & "oo45Pf"
                    Dim sDays As String = ""
                    For iPos2 = 0 To 6
                        sDays &= IIf(.Days(iPos2), "1", "0")
                    Next iPos2
                    sTemp &= sDays & "oo45Pf"
                    sTemp &= "yq8Hfx"
                End With
            Next iPos
            sTemp &= "o114k"
            Return sTemp
        End Function
        Public Function Compile(ByRef o() As strucService_Detail) As String
            Dim sTemp As String = ""
            Dim iPos As Integer
            Dim iPos2 As Integer
            sTemp &= Title & "oo45Pf"
            sTemp &= ID & "oo45Pf"
            sTemp &= Description & "oo45Pf"
            sTemp &= Detail_Data & "oo45Pf"
            sTemp &= "yq8Hfx"
            For iPos = 1 To o.GetUpperBound(0)
                With o(iPos)
                    sTemp &= .Title & "oo45Pf"
                    sTemp &= .Time_Start & "oo45Pf"
                    sTemp &= .Time_End & "oo45Pf"
                    sTemp &= .Time_Code_ID & "oo45Pf"
                    sTemp &= .ETA_EDU & "oo45Pf"
                    sTemp &= .ETA_Core & "oo45Pf"
                    sTemp &= .ETA_Acc & "oo45Pf"
                    sTemp &= .Charge_Service & "oo45Pf"
                    sTemp &= .Charge_Additional & "oo45Pf"
                    sTemp &= .Charge_Full & "oo45Pf"
                    sTemp &= .Shutdown_Message & "oo45Pf"
                    Dim sDays As String = ""
                    For iPos2 = 0 To 6
                        sDays &= IIf(.Days(iPos2), "1", "0")
                    Next iPos2
                    sTemp &= sDays & "oo45Pf"
                    sTemp &= "yq8Hfx"
                End With
            Next iPos
            Return sTemp
        End Function
    End Structure
    ''' <summary>
    ''' The type behind Locs, holding all locations, areas and time-code sets in memory. Area is a
    ''' List, so it is Nothing until it is created with New.
    ''' </summary>
    Public Structure strucLocHost
        Public Location() As strucLocation
        Public Area As List(Of strucArea)
        Public TimeCode() As strucTimeCodeSet
    End Structure
    Public Structure strucNTC
        Public Name As String
        Public Time_Start As Date
        Public Time_End As Date
        Public Day_Start As String
        Public Day_End As String
        Public Tech_ServiceCharge As Double
        Public LS_ServiceCharge As Double
        Public LS_Avail As String
        Public Core_ETA As String
        Public Account_ETA As String
        Public EDU_ETA As String
        Public TC_ID As Byte
        Public Services As String
        Public ReKey As Double
        Public Charge_CDU As Double
        Public Charge_Jump As Double
        Public Charge_Tire As Double
        Public Charge_Gas As Double
        Public Charge_Trunk As Double
        Public Charge_Pick As Double
        Public Charge_Bat As Double
        Public Used_CDU As Boolean
        Public Used_Jump As Boolean
        Public Used_Tire As Boolean
        Public Used_Gas As Boolean
        Public Used_Trunk As Boolean
        Public Used_Pick As Boolean
        Public Used_Bat As Boolean
        Public DaysAffected() As Boolean
    End Structure
    ''' <summary>
    ''' One of the time codes in a strucTimeCodeSet. Its Date, Double and Boolean fields all pass
    ''' through text on save and load.
    ''' </summary>
    Public Structure strucTimeCode
        Public Time_Starts As Date
        Public Time_Ends As Date
        Public CDU As Double
        Public TC As Double
        Public JS As Double
        Public Gas As Double
        Public LP As Double
        Public MDuty As Double
        Public Used As Boolean
        Public ETA As String
        Public ETA_RC As String
        Public LS_Used As Boolean
        Public Trunk As Double
        Public LS_Service As Double
        Public CDU_Used As Boolean
        Public TC_Used As Boolean
        Public JS_Used As Boolean
        Public Gas_Used As Boolean
        Public LP_Used As Boolean
        Public MDuty_Used As Boolean
        Public Trunk_Used As Boolean
        Public TC_Name As String
    End Structure
    Public Structure strucTimeCodeSet
        Public TC() As strucTimeCode
        Public Loc_Pointer As Integer
    End Structure
    Public Structure strucTC
        Public ReKey_Tax As Double
        Public ExrtaDupCharge As Double
        Public Keys_Per_Job As Integer
        Public ReKeyWithOut As Double
        Public ReKeyWith As Double
        Public TimeCode As Integer
        Public TC() As strucNTC
    End Structure
    ''' <summary>
    ''' This form puts "hg95ks" between fields and "juAfj4" at the end. It carries more fields than
    ''' the "&lt;" format of Area_Compile, and the two formats are not interchangeable.
    ''' </summary>
    Public Structure strucArea
        Public UID As Long
        Public Area_Name As String
        Public Tax_Rate As Double
        Public OOA_Charge As Double
        Public Location_Num As Single
        Public Location_Pointer As Integer
        Public OOA_Charge_night As Double
        Public CoverType As Byte
        Public Message As String
        Public Inside_Zone As Byte
        Public State_Initial As String
        Public Dup As Boolean
        Public Do_Not_Cover__Message As String
        Public Additional_Charge As String
        Public Additional_ETA As String
        Public No_EDU As Boolean
        Public Services_Provided As String
        Public Location_Name As String
        ''' <summary>
        ''' Writes 16 fields, each followed by "hg95ks", then "juAfj4" with no separator after it.
        ''' Booleans come out as "True" or "False".
        ''' </summary>
        Public Function Compile() As String
            Dim sTemp As String = ""
            sTemp &= UID & "hg95ks"
            sTemp &= Area_Name & "hg95ks"
            sTemp &= Tax_Rate & "hg95ks"
            sTemp &= OOA_Charge & "hg95ks"
            sTemp &= Location_Num & "hg95ks"
            sTemp &= OOA_Charge_night & "hg95ks"
            sTemp &= CoverType & "hg95ks"
            sTemp &= Message & "hg95ks"
            sTemp &= Inside_Zone & "hg95ks"
            sTemp &= State_Initial & "hg95ks"
            sTemp &= Dup & "hg95ks"
            sTemp &= Do_Not_Cover__Message & "hg95ks"
            sTemp &= Additional_Charge & "hg95ks"
            sTemp &= Additional_ETA & "hg95ks"
            sTemp &= No_EDU & "hg95ks"
            sTemp &= Services_Provided & "hg95ks"
            sTemp &= "juAfj4"
            Return sTemp
        End Function
        ''' <summary>
        ''' Reads one area from the front of sBlock and leaves the rest there. Numeric fields go
        ''' through Val and load as 0 when empty, and text fields are not trimmed.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            ' The record ends at "juAfj4", so no text field may contain that marker or "hg95ks".
            Dim sTemp As String = Cut(sBlock, "juAfj4")
            UID = Val(Cut(sTemp, "hg95ks"))
            Area_Name = Cut(sTemp, "hg95ks")
            Tax_Rate = Val(Cut(sTemp, "hg95ks"))
            OOA_Charge = Val(Cut(sTemp, "hg95ks"))
            Location_Num = Val(Cut(sTemp, "hg95ks"))
            OOA_Charge_night = Val(Cut(sTemp, "hg95ks"))
            CoverType = Val(Cut(sTemp, "hg95ks"))
            Message = Cut(sTemp, "hg95ks")
            Inside_Zone = Val(Cut(sTemp, "hg95ks"))
            State_Initial = Cut(sTemp, "hg95ks")
            ' Dup and No_EDU are stored as "True"/"False" and converted back on assignment.
            Dup = Cut(sTemp, "hg95ks")
            Do_Not_Cover__Message = Cut(sTemp, "hg95ks")
            Additional_Charge = Cut(sTemp, "hg95ks")
            Additional_ETA = Cut(sTemp, "hg95ks")
            No_EDU = Cut(sTemp, "hg95ks")
            Services_Provided = Cut(sTemp, "hg95ks")
            Location_Name = Cut(sTemp, "hg95ks")
        End Sub
    End Structure
    ''' <summary>
    ''' One dated and timed variant of a service. Days needs seven entries, 0–6, before it is
    ''' compiled, because both compile overloads read all seven.
    ''' </summary>
    Public Structure strucService_Detail
        Public Title As String
        Public Time_Start As Date
        Public Time_End As Date
        Public Days() As Boolean
        Public Charge_Service As Double
        Public Charge_Full As Double
        Public Charge_Additional As Double
        Public ETA_Core As String
        Public ETA_Acc As String
        Public ETA_EDU As String
        Public Time_Code_ID As Integer
        Public Shutdown_Message As String
    End Structure
    ''' <summary>
    ''' Held in strucLocation.Active_Units, and nothing in this module writes these to text.
    ''' </summary>
    Public Structure strucUnits
        Public Tech_ID As String
        Public Unit_ID As String
        Public Unit_PagerA As String
        Public Unit_PagerB As String
        Public Unit_Cell As String
    End Structure
    ''' <summary>
    ''' A location holds ten of these at Discount(1–10). Amount stays text, so it is not checked as
    ''' a number on load.
    ''' </summary>
    Public Structure strucDiscount
        Public Amount As String
        Public Title As String
        Public Used As Boolean
    End Structure
End Module
