Option Explicit On

Imports System.IO
Imports System.Math
Imports System.Data.SqlClient
Imports System.Text.Encoding
Imports WelroTra.mod_General
Imports WelroTra.PRIRELOR

Public Module mod_Location
#Region "Controller"
    Public Locs As New strucLocHost
    Public Sub SubAreas__Save()
        Try
            Dim SubArea As strucArea
            ' Records are appended to this stream in the order they appear in Locs.Area, so
            ' subareas.dat keeps the array order of the areas it holds.
            Dim oFile As New MemoryStream
            Dim oData As Byte()
            ' Locs.Area is not allocated by strucLocHost.New. It must be assigned before this
            ' runs, or the For Each throws and the Catch passes that exception on.
            For Each SubArea In Locs.Area
                ' Pointer 0 is the placeholder location from strucLocHost.New, so areas not linked
                ' to a real location are left out. SubArea__Save__Compile also indexes
                ' Locs.Location with this pointer.
                If SubArea.Location_Pointer = 0 Then Continue For
                ' In VB a name of Nothing compares equal to "", so areas with no name are dropped
                ' too. Such areas disappear from subareas.dat on the next save.
                If SubArea.Area_Name = "" Then Continue For
                oData = SubArea__Save__Compile(SubArea)
                oFile.Write(oData, 0, oData.Length)
            Next
            ' The file is written in one call, and only after every record has compiled. An
            ' exception while compiling leaves the previous subareas.dat as it was.
            File.WriteAllBytes(Paths.Data & "subareas.dat", oFile.ToArray)
            oFile.Close()
            oFile.Dispose()
        Catch ex As Exception
            ' Throw with no argument passes on the same exception with its original stack trace,
            ' so the caller sees exactly where compiling or writing failed.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' This writes one record per area: 19 fields each followed by "hg95ks", then "juAfj4" and a
    ''' line break. The first 18 are those strucArea.DeCompile reads; the 19th is the name of the
    ''' linked location, so Location_Pointer must be a valid index into Locs.Location.
    ''' </summary>
    Public Function SubArea__Save__Compile(ByRef SubArea As strucArea) As Byte()

        Dim oData As String = ""
        oData &= SubArea.UID & "hg95ks"
        oData &= SubArea.Area_Name & "hg95ks"
        ' Tax_Rate is read back with Val, which accepts only a period as the decimal separator. A
        ' rate must therefore be written under a number format that uses a period, or its fraction
        ' is lost on reading.
        oData &= SubArea.Tax_Rate & "hg95ks"
        oData &= SubArea.OOA_Charge & "hg95ks"
        oData &= SubArea.Location_Num__PHASEOUT & "hg95ks"
        oData &= SubArea.OOA_Charge_night & "hg95ks"
        oData &= SubArea.CoverType & "hg95ks"
        oData &= SubArea.Message & "hg95ks"
        oData &= SubArea.Inside_Zone & "hg95ks"
        oData &= SubArea.State_Initial & "hg95ks"
        oData &= SubArea.Dup & "hg95ks"
        oData &= SubArea.Do_Not_Cover__Message & "hg95ks"
        oData &= SubArea.Additional_Charge & "hg95ks"
        oData &= SubArea.Additional_ETA & "hg95ks"
        oData &= SubArea.No_EDU & "hg95ks"
        oData &= SubArea.Services_Provided & "hg95ks"
        oData &= SubArea.Tax_Area & "hg95ks"
        oData &= SubArea.Loc_ID.ToString & "hg95ks"
        oData &= Locs.Location(SubArea.Location_Pointer).Loc_Name & "hg95ks"
        oData &= "juAfj4"

        ' Records are written as UTF-8 with a line break after each, so subareas.dat holds one
        ' area per line.
        Return UTF8.GetBytes(oData & vbNewLine)
    End Function

    ''' <summary>
    ''' Nothing here catches errors. If one file write fails, the loop stops: files already written
    ''' stay on disk, and locations later in the array are not written.
    ''' </summary>
    Public Sub Location_Data__Save()
        Dim xx As Integer
        Dim Data As String
        Dim zz As Integer

        ' Index 0 of Locs.Location is the placeholder from strucLocHost.New, so real locations
        ' start at 1.
        For xx = 1 To Locs.Location.GetUpperBound(0)
            ' Each loc_<ID_String>.dat holds four sections, each closed by "%TU]{": the location
            ' record, its accounts, its SVP_OLD entries and its bulletin boards. The terminator is
            ' written even for an empty section, so every file has exactly four.
            Data = Location_Compile(Locs.Location(xx)) & "%TU]{"   'LOCATION

            ' All three entry loops start at 1, so index 0 of the account, SVP_OLD and Live_BB
            ' collections is never written into any location file.
            For zz = 1 To Acc.GetUpperBound
                ' Accounts and SVP_OLD entries are matched on the numeric ID_Num, but bulletin
                ' boards are matched on ID_String. Both IDs must stay consistent for a location to
                ' keep all its entries.
                If Acc.Accounts(zz).Loc_ID__OLD = Locs.Location(xx).ID_Num Then Data &= Acc.Accounts(zz).Compile
            Next zz
            Data &= "%TU]{"   'ACCOUNTS

            ' An SVP_OLD entry is written into every location whose ID_Num equals its Loc_ID. Two
            ' locations sharing an ID_Num would both carry the same entries.
            For zz = 1 To SVP_OLD.GetUpperBound(0)
                If SVP_OLD(zz).Loc_ID = Locs.Location(xx).ID_Num Then Data &= SVP_OLD(zz).SVP_Compile
            Next zz
            Data &= "%TU]{"   'ACCOUNTS Services (SVP)

            ' Bulletin boards are compared as text with ID_String. Case or surrounding spaces must
            ' match exactly, or the board is left out of the file.
            For zz = 1 To Live_BB.GetUpperBound(0)
                If Live_BB(zz).Loc = Locs.Location(xx).ID_String Then
                    Data &= Live_BB_Compile(Live_BB(zz))
                End If
            Next zz
            ' The fourth terminator closes the bulletin-board section. A reader splitting on
            ' "%TU]{" gets the four sections in this fixed order.
            Data &= "%TU]{"   'BULLETIN BOARDS

            ' Two locations with the same ID_String write to the same file, and the one written
            ' later is what remains.
            File.WriteAllText(Paths.Data & "loc_" & Locs.Location(xx).ID_String & ".dat", Data)
        Next xx
    End Sub

    Public Function TimeCode_Compile(ByRef tTC As strucTimeCodeSet) As String
        Dim Data As String = ""

        For yy As Byte = 0 To 4
            With tTC.TC(yy)
                Data &= .CDU & "<"
                Data &= .ETA & "<"
                Data &= .ETA_RC & "<"
                Data &= .Gas & "<"
                Data &= .JS & "<"
                Data &= .LP & "<"
                Data &= .TC & "<"
                Data &= .Time_Ends & "<"
                Data &= .Time_Starts & "<"
                Data &= .Used & "<"
                Data &= .Trunk & "<"
                Data &= .LS_Used & "<"
                Data &= .CDU_Used & "<"
                Data &= .TC_Used & "<"
                Data &= .JS_Used & "<"
                Data &= .Gas_Used & "<"
                Data &= .LP_Used & "<"
                Data &= .Trunk_Used & "<"

                ' A "<" inside TC_Name, ETA or ETA_RC adds a field on reading and shifts every
                ' later value of the record, including those of the following time codes.
                Data &= .TC_Name & "<"
            End With
        Next
        Return Data
    End Function

    ''' <summary>
    ''' Returns the parsed set and shortens sTC at the same time. A caller can call this repeatedly
    ''' on one string to read consecutive time-code records.
    ''' </summary>
    Public Function TimeCode_Decompile(ByRef sTC As String) As strucTimeCodeSet
        Dim TCA As strucTimeCodeSet
        ' TCA.TC gets indexes 0 to 4, the five slots filled in the loop below. Unlike
        ' Locs.TimeCode, index 0 here holds real data.
        ReDim TCA.TC(4)
        ' The record holds 5 time codes of 19 fields each, 95 in all. Splitting into at most 96
        ' pieces leaves everything after the 95th "<" whole in tTC(95), and that goes back to the
        ' caller through sTC. A record with fewer than 95 delimiters makes tTC(95) out of range.
        Dim tTC() As String = sTC.Split(CType("<", Char()), 96, StringSplitOptions.None)
        sTC = tTC(95)
        ' xx moves one step per field across all five entries, so after the loops it has reached
        ' 95, the index of the untouched remainder.
        Dim xx As Integer = 0
        With TCA

            For yy As Byte = 0 To 4
                'FORMAT CHARGES ACCORDING TO ORDER OF TC STRUCTURE.
                With .TC(yy)
                    ' Number fields read with Val turn unreadable text into 0. Boolean and Date
                    ' fields read with CType throw on empty or unreadable text instead.
                    .CDU = Val(tTC(xx)) : xx += 1
                    ' The ETA texts are trimmed, so spaces around them are lost on reload.
                    ' TC_Name, read last, is kept exactly as written.
                    .ETA = tTC(xx).Trim : xx += 1
                    .ETA_RC = tTC(xx).Trim : xx += 1
                    .Gas = Val(tTC(xx)) : xx += 1
                    .JS = Val(tTC(xx)) : xx += 1
                    .LP = Val(tTC(xx)) : xx += 1
                    .TC = Val(tTC(xx)) : xx += 1
                    ' Dates are written with the default date text conversion and read back with
                    ' CType. A record must therefore be read under the same date format it was
                    ' written with.
                    .Time_Ends = CType(tTC(xx).Trim, Date) : xx += 1
                    .Time_Starts = CType(tTC(xx).Trim, Date) : xx += 1
                    .Used = CType(tTC(xx), Boolean) : xx += 1   'active
                    ' Trunk is converted with CType rather than Val, so an empty or non-numeric
                    ' Trunk field throws instead of giving 0.
                    .Trunk = CType(tTC(xx), Double) : xx += 1

                    .LS_Used = CType(tTC(xx), Boolean) : xx += 1
                    .CDU_Used = CType(tTC(xx), Boolean) : xx += 1
                    .TC_Used = CType(tTC(xx), Boolean) : xx += 1
                    .JS_Used = CType(tTC(xx), Boolean) : xx += 1
                    .Gas_Used = CType(tTC(xx), Boolean) : xx += 1
                    .LP_Used = CType(tTC(xx), Boolean) : xx += 1
                    .Trunk_Used = CType(tTC(xx), Boolean) : xx += 1
                    .TC_Name = tTC(xx) : xx += 1

                End With
            Next

        End With
        Return TCA
    End Function

    ''' <summary>
    ''' Writes the count 10, then nine values each followed by "&lt;", then "juAfj4&lt;". For
    ''' Area_Name "North", Location_Num__PHASEOUT 3, UID 42 and the other fields empty or 0, the
    ''' result is "10&lt;North&lt;3&lt;&lt;0&lt;0&lt;0&lt;&lt;0&lt;42&lt;juAfj4&lt;". Tax_Rate,
    ''' Loc_ID and the later strucArea fields are not part of this record.
    ''' </summary>
    Public Function Area_Compile(ByRef tArea As strucArea) As String
        Return "" & 10 & "<" &
            tArea.Area_Name & "<" &
            tArea.Location_Num__PHASEOUT & "<" &
            tArea.Message & "<" &
            tArea.OOA_Charge & "<" &
            tArea.OOA_Charge_night & "<" &
            tArea.CoverType & "<" &
            tArea.State_Initial & "<" &
            tArea.Inside_Zone & "<" &
            tArea.UID & "<" &
            "juAfj4<"
    End Function

    ''' <summary>
    ''' Reads one Area_Compile record from the front of sArea. For the record
    ''' "10&lt;North&lt;3&lt;&lt;0&lt;0&lt;0&lt;&lt;0&lt;42&lt;juAfj4&lt;", the count 10 is cut off
    ''' first, and the split into 11 pieces gives North, 3, "", 0, 0, 0, "", 0, 42 and "juAfj4".
    ''' Whatever follows "juAfj4&lt;" becomes tData(10).
    ''' </summary>
    Public Function Area_Decompile(ByRef sArea As String) As strucArea
        Dim tArea As strucArea
        tArea = New strucArea
        Dim xx As Integer
        Dim tData() As String
        Dim yy As Integer
        Dim Fields As Integer = 0
        sArea.Substring(0, sArea.IndexOf("<"))
        ' Fields is the count written first by Area_Compile, 10 there. Splitting into Fields + 1
        ' pieces keeps everything after the last counted field in tData(Fields), which is handed
        ' back through sArea.
        Fields = CType(Val(CutIt(sArea, "<")), Integer)
        tData = sArea.Split(CType("<", Char()), Fields + 1, StringSplitOptions.None)
        ' sArea now starts at the next record, so a caller can loop over a string of concatenated
        ' areas by calling this until sArea is empty.
        sArea = tData(Fields)
        yy = 0
        tArea.Area_Name = tData(yy).Trim : yy += 1
        ' Val turns text that does not start with a number into 0. A record without a usable
        ' location number therefore matches no location, unless some ID_String itself reads as 0.
        tArea.Location_Num__PHASEOUT = CType(Val(tData(yy)), Single) : yy += 1
        ' This links the area to the location whose ID_String, read as a number, equals the stored
        ' number. With no match, Location_Pointer stays 0, the placeholder slot, and
        ' SubAreas__Save skips the area. Every ID_String must convert to a number, or CType throws
        ' here.
        For xx = 1 To Locs.Location.GetUpperBound(0)
            If CType(Locs.Location(xx).ID_String, Single) = tArea.Location_Num__PHASEOUT Then
                tArea.Location_Pointer = xx
                Exit For
            End If
        Next
        tArea.Message = tData(yy).Trim : yy += 1
        tArea.OOA_Charge = Val(tData(yy)) : yy += 1
        tArea.OOA_Charge_night = Val(tData(yy)) : yy += 1
        ' Val gives a Double and CType to Byte throws on anything outside 0 to 255. For example, a
        ' CoverType field of "300" raises an overflow here.
        tArea.CoverType = CType(Val(tData(yy)), Byte) : yy += 1
        tArea.State_Initial = tData(yy) : yy += 1
        tArea.Inside_Zone = CType(Val(tData(yy)), Byte) : yy += 1
        ' Records with 8 or fewer counted fields carry no UID, and UID stays 0. A record from
        ' Area_Compile counts 10: nine values plus the closing marker.
        If Fields > 8 Then
            ' Val returns a Double, so a UID larger than 2^53 may not come back as exactly the
            ' same Long.
            tArea.UID = CType(Val(tData(yy)), Long) : yy += 1
        End If
        Return tArea
    End Function

    ''' <summary>
    ''' Every field is followed by "&lt;", and the record ends with "juAfj4&lt;". Map_Date and
    ''' Sch_Date are written as DateTime.ToBinary numbers. A text value that contains "&lt;" shifts
    ''' every later field when it is read back.
    ''' </summary>
    Public Function Location_Compile(ByRef tLoc As strucLocation) As String
        Dim Loc_Data As String = ""
        Dim xx As Byte
        ' strucLocation.Compile writes 152 and separates fields with key__mid instead of "<".
        ' Records from the two writers cannot be read by each other's reader.
        Loc_Data &= 151 & "<"
        Loc_Data &= tLoc.Loc_Info & "<"
        ' Colors are stored as ARGB integers and rebuilt with Color.FromArgb. A named color such
        ' as Color.Red comes back with the same ARGB value but without its name, so it no longer
        ' compares equal to Color.Red.
        Loc_Data &= tLoc.Color_Back.ToArgb & "<"
        Loc_Data &= tLoc.Color_Fore.ToArgb & "<"
        Loc_Data &= tLoc.ETA_RC & "<"
        Loc_Data &= tLoc.ID_String & "<"
        Loc_Data &= tLoc.ID_Num & "<"
        Loc_Data &= tLoc.Loc_Name & "<"
        Loc_Data &= tLoc.Night_Start & "<"
        Loc_Data &= tLoc.PP & "<"
        Loc_Data &= tLoc.State_Initial & "<"
        Loc_Data &= tLoc.Loc_Initial & "<"
        Loc_Data &= tLoc.AcceptCash & "<"
        Loc_Data &= tLoc.AcceptChecks & "<"
        Loc_Data &= tLoc.AcceptCredit & "<"

        ' TC_Day is written for days 1 to 7 only. Index 0, which Setup also allocates, is not
        ' saved.
        Loc_Data &= tLoc.TC_Day(1) & "<"
        Loc_Data &= tLoc.TC_Day(2) & "<"
        Loc_Data &= tLoc.TC_Day(3) & "<"
        Loc_Data &= tLoc.TC_Day(4) & "<"
        Loc_Data &= tLoc.TC_Day(5) & "<"
        Loc_Data &= tLoc.TC_Day(6) & "<"
        Loc_Data &= tLoc.TC_Day(7) & "<"

        Loc_Data &= tLoc.Add_Delay_11or12 & "<"
        Loc_Data &= tLoc.Add_Delay_13UP & "<"
        Loc_Data &= tLoc.Add_Delay_3or4 & "<"
        Loc_Data &= tLoc.Add_Delay_5or6 & "<"
        Loc_Data &= tLoc.Add_Delay_7or8 & "<"
        Loc_Data &= tLoc.Add_Delay_9or10 & "<"

        Loc_Data &= tLoc.TimeAdj & "<"

        For xx = 1 To 10
            Loc_Data &= tLoc.Discount(xx).Amount & "<"
            Loc_Data &= tLoc.Discount(xx).Title & "<"
            Loc_Data &= tLoc.Discount(xx).Used & "<"
        Next
        For xx = 1 To 15
            Loc_Data &= tLoc.Referrals(xx) & "<"
        Next
        Loc_Data &= tLoc.Map_Name & "<"
        ' ToBinary writes the date as one Long that also keeps its DateTimeKind. The date is not
        ' written as culture-dependent date text.
        Loc_Data &= tLoc.Map_Date.ToBinary & "<"
        Loc_Data &= tLoc.Map_Used & "<"

        Loc_Data &= tLoc.Sch_Name & "<"
        Loc_Data &= tLoc.Sch_Date.ToBinary & "<"

        Loc_Data &= tLoc.Block_ETA_Sendouts & "<"

        Loc_Data &= tLoc.BB_Send_Assign & "<"
        Loc_Data &= tLoc.BB_Send_Cancel & "<"
        Loc_Data &= tLoc.BB_Send_Accepted_Close & "<"
        Loc_Data &= tLoc.BB_Tech_Assign & "<"

        Loc_Data &= tLoc.Target_SMTP_Server & "<"
        For xx = 1 To 10
            Loc_Data &= tLoc.Tax_Name(xx) & "<"
            Loc_Data &= tLoc.Tax_Amount(xx) & "<"
        Next

        Loc_Data &= tLoc.Note_CDU & "<"
        Loc_Data &= tLoc.Note_Gas & "<"
        Loc_Data &= tLoc.Note_JS & "<"
        Loc_Data &= tLoc.Note_LS & "<"
        Loc_Data &= tLoc.Note_Pick & "<"
        Loc_Data &= tLoc.Note_Tire & "<"
        Loc_Data &= tLoc.Note_Trunk & "<"

        Loc_Data &= tLoc.Tax_Style & "<"

        Loc_Data &= tLoc.Req_Zones & "<"
        Loc_Data &= tLoc.Area_Codes & "<"

        Loc_Data &= tLoc.LS_Instructions & "<"

        Loc_Data &= tLoc.Locksmith_Reminder & "<"
        Loc_Data &= tLoc.Accept_Resendouts & "<"

        Loc_Data &= tLoc.Scheduled_Techs & "<"
        Loc_Data &= tLoc.Scheduled_Titles & "<"
        Loc_Data &= tLoc.Scheduled_Zones & "<"
        Loc_Data &= tLoc.Mapped_Zones & "<"

        Loc_Data &= tLoc.Forced_Payments & "<"

        Loc_Data &= tLoc.BlockAccepts & "<"

        Loc_Data &= tLoc.Office_Number & "<"
        Loc_Data &= tLoc.Office_Fax_Number & "<"

        Loc_Data &= tLoc.Techs_Can_Cancel & "<"
        Loc_Data &= tLoc.Techs_Can_GOA & "<"
        Loc_Data &= tLoc.Techs_Required_Mileage & "<"

        Loc_Data &= tLoc.Interstates & "<"
        Loc_Data &= tLoc.LS_Res_ReKey & "<"

        Loc_Data &= tLoc.Single_Accept & "<"

        Loc_Data &= tLoc.Location_OPS & "<"

        Loc_Data &= tLoc.Pay_Adjustments & "<"
        Loc_Data &= tLoc.Holiday_Extra & "<"

        ' Location_Pointer is a Single in strucLocation, so it is written in floating-point text
        ' form and read back through Val.
        Loc_Data &= tLoc.Location_Pointer & "<"

        Loc_Data &= tLoc.LS_Res_Active & "<"
        Loc_Data &= tLoc.LS_Auto_Active & "<"
        Loc_Data &= tLoc.LS_Res_Pricing & "<"
        Loc_Data &= tLoc.Settings & "<"

        Loc_Data &= tLoc.TimeCode_Info & "<"
        Loc_Data &= tLoc.Overall_Price_Increase & "<"
        Loc_Data &= tLoc.Population & "<"

        Loc_Data &= tLoc.Primary_Center & "<"
        Loc_Data &= tLoc.FOO_Adjustment & "<"
        Loc_Data &= tLoc.Email_Alerts & "<"

        Loc_Data &= tLoc.Services_Block & "<"

        Loc_Data &= tLoc.Pal_Check & "<"

        Loc_Data &= tLoc.Override & "<"
        Loc_Data &= tLoc.Disabled_Message & "<"

        Loc_Data &= tLoc.Biggest_City & "<"
        Loc_Data &= tLoc.Country & "<"

        Loc_Data &= tLoc.Tech_Activation & "<"
        Loc_Data &= tLoc.LS_Pricing_Codes & "<"
        Loc_Data &= tLoc.LS_Pricing__Centers & "<"

        Loc_Data &= tLoc.TimeZone & "<"

        Loc_Data &= "juAfj4<"
        xx = 0
        Return Loc_Data
    End Function

    ''' <summary>
    ''' Takes one record off the front of sLoc, so sLoc keeps any records that follow. It then reads
    ''' each field off Data in the order Location_Compile writes them. A field added to one routine
    ''' must be added at the same position in the other, or every later field is read into the wrong
    ''' member.
    ''' </summary>
    Public Function Location_DeCompile(ByRef sLoc As String) As strucLocation
        Dim tLoc As strucLocation
        tLoc = New strucLocation
        ' Setup sizes TC_Day, Discount, Referrals, Tax_Name and Tax_Amount before the indexed
        ' reads below. Only indexes 1 and up are filled.
        tLoc.Setup()
        ' Data holds just this record, so the Cut calls below can consume it freely without
        ' touching what follows in sLoc.
        Dim Data As String = Cut(sLoc, "juAfj4<")
        ' The leading format number is discarded without being checked.
        Cut(Data, "<")
        tLoc.Loc_Info = Cut(Data, "<").Trim
        ' Colors are stored as signed ARGB integers, so opaque colors are negative. For example,
        ' opaque black is -16777216.
        tLoc.Color_Back = Color.FromArgb(CType(Val(Cut(Data, "<")), Integer))
        tLoc.Color_Fore = Color.FromArgb(CType(Val(Cut(Data, "<")), Integer))
        tLoc.ETA_RC = Cut(Data, "<").Trim
        tLoc.ID_String = Cut(Data, "<").Trim
        ' ID_Num uses CType instead of Val. An empty or non-numeric ID field throws here, while
        ' Val-read numbers such as Night_Start just become 0.
        tLoc.ID_Num = CType(Cut(Data, "<").Trim, Single)
        tLoc.Loc_Name = Cut(Data, "<").Trim
        tLoc.Night_Start = CType(Val(Cut(Data, "<")), Byte)
        ' CType from String to Boolean accepts "True" and "False", as written by concatenation,
        ' and also numeric text such as "1" or "0". An empty field throws.
        tLoc.PP = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.State_Initial = Cut(Data, "<").Trim
        tLoc.Loc_Initial = Cut(Data, "<").Trim
        tLoc.AcceptCash = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.AcceptChecks = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.AcceptCredit = CType(Cut(Data, "<").Trim, Boolean)

        tLoc.TC_Day(1) = CType(Val(Cut(Data, "<")), Integer)
        tLoc.TC_Day(2) = CType(Val(Cut(Data, "<")), Integer)
        tLoc.TC_Day(3) = CType(Val(Cut(Data, "<")), Integer)
        tLoc.TC_Day(4) = CType(Val(Cut(Data, "<")), Integer)
        tLoc.TC_Day(5) = CType(Val(Cut(Data, "<")), Integer)
        tLoc.TC_Day(6) = CType(Val(Cut(Data, "<")), Integer)
        tLoc.TC_Day(7) = CType(Val(Cut(Data, "<")), Integer)

        tLoc.Add_Delay_11or12 = CType(Val(Cut(Data, "<")), Byte)
        tLoc.Add_Delay_13UP = CType(Val(Cut(Data, "<")), Byte)
        tLoc.Add_Delay_3or4 = CType(Val(Cut(Data, "<")), Byte)
        tLoc.Add_Delay_5or6 = CType(Val(Cut(Data, "<")), Byte)
        tLoc.Add_Delay_7or8 = CType(Val(Cut(Data, "<")), Byte)
        tLoc.Add_Delay_9or10 = CType(Val(Cut(Data, "<")), Byte)

        tLoc.TimeAdj = CType(Val(Cut(Data, "<")), Single)

        Dim xx As Byte
        For xx = 1 To 10
            ' Discount amounts stay as text, unlike Tax_Amount, which is converted to Double.
            ' Whatever was typed is returned exactly, apart from trimming.
            tLoc.Discount(xx).Amount = Cut(Data, "<").Trim
            tLoc.Discount(xx).Title = Cut(Data, "<").Trim
            tLoc.Discount(xx).Used = CType(Cut(Data, "<").Trim, Boolean)
        Next
        For xx = 1 To 15
            tLoc.Referrals(xx) = Cut(Data, "<").Trim
        Next

        tLoc.Map_Name = Cut(Data, "<").Trim
        ' Map_Date and Sch_Date were written with ToBinary, and here their text goes through fDate
        ' to become a Date again.
        tLoc.Map_Date = fDate(Cut(Data, "<").Trim)
        tLoc.Map_Used = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.Sch_Name = Cut(Data, "<").Trim
        tLoc.Sch_Date = fDate(Cut(Data, "<").Trim)

        tLoc.Block_ETA_Sendouts = CType(Cut(Data, "<").Trim, Boolean)

        tLoc.BB_Send_Assign = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.BB_Send_Cancel = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.BB_Send_Accepted_Close = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.BB_Tech_Assign = CType(Cut(Data, "<").Trim, Boolean)

        ' Target_SMTP_Server is converted with CType to Byte, so an empty field or a number above
        ' 255 throws rather than defaulting.
        tLoc.Target_SMTP_Server = CType(Cut(Data, "<").Trim, Byte)
        For xx = 1 To 10
            tLoc.Tax_Name(xx) = Cut(Data, "<").Trim
            ' Tax_Amount is written and read with VB's default conversions, which follow the
            ' current culture's number format. A file must be read under the same decimal
            ' separator it was written with.
            tLoc.Tax_Amount(xx) = CType(Cut(Data, "<").Trim, Double)
        Next
        tLoc.Note_CDU = Cut(Data, "<").Trim
        tLoc.Note_Gas = Cut(Data, "<").Trim
        tLoc.Note_JS = Cut(Data, "<").Trim
        tLoc.Note_LS = Cut(Data, "<").Trim
        tLoc.Note_Pick = Cut(Data, "<").Trim
        tLoc.Note_Tire = Cut(Data, "<").Trim
        tLoc.Note_Trunk = Cut(Data, "<").Trim

        tLoc.Tax_Style = CType(Cut(Data, "<").Trim, Byte)

        tLoc.Req_Zones = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.Area_Codes = Cut(Data, "<").Trim
        tLoc.LS_Instructions = Cut(Data, "<").Trim
        tLoc.Locksmith_Reminder = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.Accept_Resendouts = CType(Cut(Data, "<").Trim, Boolean)

        tLoc.Scheduled_Techs = Cut(Data, "<").Trim
        tLoc.Scheduled_Titles = Cut(Data, "<").Trim
        tLoc.Scheduled_Zones = Cut(Data, "<").Trim
        tLoc.Mapped_Zones = Cut(Data, "<").Trim

        tLoc.Forced_Payments = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.BlockAccepts = CType(Cut(Data, "<").Trim, Boolean)

        tLoc.Office_Number = Cut(Data, "<").Trim
        tLoc.Office_Fax_Number = Cut(Data, "<").Trim
        tLoc.Techs_Can_Cancel = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.Techs_Can_GOA = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.Techs_Required_Mileage = CType(Cut(Data, "<").Trim, Boolean)

        tLoc.Interstates = Cut(Data, "<").Trim
        tLoc.LS_Res_ReKey = Cut(Data, "<").Trim

        tLoc.Single_Accept = CType(Cut(Data, "<").Trim, Boolean)

        tLoc.Location_OPS = Cut(Data, "<").Trim

        tLoc.Pay_Adjustments = Cut(Data, "<").Trim
        tLoc.Holiday_Extra = Cut(Data, "<").Trim

        ' The pointer is stored as a Single through Val, so a fractional or non-numeric field does
        ' not throw here. It becomes the fraction or 0.
        tLoc.Location_Pointer = CType(Val(Cut(Data, "<")), Single)
        tLoc.LS_Res_Active = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.LS_Auto_Active = CType(Cut(Data, "<").Trim, Boolean)
        tLoc.LS_Res_Pricing = Cut(Data, "<").Trim
        tLoc.Settings = Cut(Data, "<").Trim

        tLoc.TimeCode_Info = Cut(Data, "<").Trim
        tLoc.Overall_Price_Increase = Val(Cut(Data, "<"))
        tLoc.Population = CType(Val(Cut(Data, "<")), Long)

        ' From here on, fields are read without Trim, so spaces around a value survive a save and
        ' load.
        tLoc.Primary_Center = Cut(Data, "<")
        tLoc.FOO_Adjustment = Cut(Data, "<")
        tLoc.Email_Alerts = Cut(Data, "<")

        tLoc.Services_Block = Cut(Data, "<")

        tLoc.Pal_Check = Cut(Data, "<")

        tLoc.Override = Cut(Data, "<")
        tLoc.Disabled_Message = Cut(Data, "<")

        tLoc.Biggest_City = Cut(Data, "<")
        tLoc.Country = Cut(Data, "<")

        ' Tech_Activation is the one Boolean in this record read through sBool rather than CType.
        tLoc.Tech_Activation = sBool(Cut(Data, "<"))
        tLoc.LS_Pricing_Codes = Cut(Data, "<")
        tLoc.LS_Pricing__Centers = Cut(Data, "<")

        tLoc.TimeZone = Cut(Data, "<")
        ' Services is reset to a single slot 0, and entries are appended from index 1. Slot 0
        ' therefore never holds a parsed service.
        ReDim Preserve tLoc.Services(0)
        If tLoc.Services_Block <> "" Then
            Dim ServiceBlock As String = tLoc.Services_Block
            Dim zz As Integer = 0
            Do Until ServiceBlock = ""
                zz += 1
                ReDim Preserve tLoc.Services(zz)
                tLoc.Services(zz).Decompile(ServiceBlock)
            Loop
        End If
        xx = 0
        Return tLoc
    End Function

#End Region
#Region "Structures"
    ''' <summary>
    ''' Location and TimeCode start with a placeholder at index 0. Code in this module reads
    ''' Location_Pointer 0 as "no location" and loops over locations from 1.
    ''' </summary>
    Public Class strucLocHost
        Public Location() As strucLocation
        Public Area() As strucArea
        Public TimeCode() As strucTimeCodeSet
        Public Locations As New List(Of strucLocation)
        ''' <summary>
        ''' Area and TimeCode beyond slot 0 are left for other code to fill. Area stays Nothing
        ''' until assigned, which SubAreas__Save needs.
        ''' </summary>
        Public Sub New()
            ReDim TimeCode(0)
            TimeCode(0) = New strucTimeCodeSet
            ReDim Location(0)
            Location(0) = New strucLocation
        End Sub
    End Class
    Public Class TC_Service__Detail
        Public Title As String
        Public Time_Start As DateTime
        Public Time_End As DateTime
        Public Days(6) As Boolean
        Public Charge_Service As Double 'Hre
        Public Charge_Full As Double    'Bpr
        Public Charge_Additional As Double  'Apr
        Public ETA_Core As String
        Public ETA_Acc As String
        Public ETA_EDU As String    'Educate
        Public Time_Code_ID As Integer
        Public Shutdown_Message As String
        Public Message_To_Customer As String
        Public Schedule_Slots As Integer
        Public Always_Tax As Boolean
        Public Never_Tax As Boolean
        Public Lanmenix_AutoAssign__Enabled As Boolean
        Public Lanmenix_AutoAssign__Delay As Integer
        Public ID As Long
        Public Sub New()
            For xx As Integer = 0 To Days.GetUpperBound(0)
                Days(xx) = False
            Next
        End Sub
        ''' <summary>
        ''' A window counts as shut down whenever Shutdown_Message has any text, even just spaces.
        ''' Both Nothing and "" mean it is open.
        ''' </summary>
        Public Function is_Shutdown() As Boolean
            If String.IsNullOrEmpty(Shutdown_Message) Then
                is_Shutdown = False
            Else
                is_Shutdown = True
            End If
        End Function
        Private Const Key_Sub As String = "oo45Pf"
        Private Const Key_Sub_Znd As String = "yq8Hfx"
        ''' <summary>
        ''' Each field ends with Key_Sub, and the entry ends with Key_Sub_Znd. A text field
        ''' containing either key breaks the split on reading.
        ''' </summary>
        Public Function Compile() As String
            Dim sData As String = ""
            sData &= Title & Key_Sub
            sData &= Time_Start & Key_Sub
            sData &= Time_End & Key_Sub

            sData &= Time_Code_ID & Key_Sub
            sData &= ETA_EDU & Key_Sub

            sData &= ETA_Core & Key_Sub
            sData &= ETA_Acc & Key_Sub

            sData &= Charge_Service & Key_Sub
            sData &= Charge_Additional & Key_Sub
            sData &= Charge_Full & Key_Sub
            sData &= Shutdown_Message & Key_Sub

            'Time Days
            Dim oTD As String = ""
            ' The seven day flags are written as one string, "1" for set, for example "0111110".
            For xx As Integer = 0 To 6
                ' IIf returns an Object, and the concatenation turns "1" or "0" into text. A week
                ' running Monday to Friday in slots 1 to 5 gives "0111110".
                oTD &= IIf(Days(xx), "1", "0")
            Next
            sData &= oTD & Key_Sub
            sData &= Schedule_Slots.ToString & Key_Sub

            sData &= Date_TS.SDT(Time_Start) & Key_Sub
            sData &= Date_TS.SDT(Time_End) & Key_Sub

            ' Always_Tax and Never_Tax are written as "True"/"False" and read back with sBool.
            ' Both flags can be stored True at once, since nothing here checks them against each
            ' other.
            sData &= Always_Tax & Key_Sub
            sData &= Never_Tax & Key_Sub

            ' The ID is written as plain digits. On reading, a value of 0 is replaced with a new
            ' ID, so an entry saved with ID 0 gets a different ID each time it is loaded.
            sData &= ID.ToString & Key_Sub
            sData &= Lanmenix_AutoAssign__Enabled & Key_Sub
            sData &= Lanmenix_AutoAssign__Delay & Key_Sub
            sData &= Message_To_Customer & Key_Sub

            sData &= Key_Sub_Znd
            Return sData
        End Function
        Public Sub Decompile(ByRef data As String)
            ' Fields are read in the order Compile writes them. Time_Start and Time_End appear
            ' twice, first as plain date text and then as Date_TS.SDT text, which wins when it is
            ' not empty.
            Dim Data__1 As String = Cut(data, Key_Sub_Znd)
            ' Data__1 holds only this entry, and each Cut on it takes the next field. The caller's
            ' data is left starting at the following entry, which is how the Services loops
            ' advance.
            Title = Cut(Data__1, Key_Sub)
            Time_Start = fDate(Cut(Data__1, Key_Sub))
            Time_End = fDate(Cut(Data__1, Key_Sub))
            Dim xNow As DateTime = Now
            ' Only the time of day is kept, and the date part moves to today. For example, a
            ' stored start of 22:30 on any day becomes 22:30 today. A window that runs past
            ' midnight ends up with Time_End earlier than Time_Start on the same day.
            Time_Start = New DateTime(xNow.Year, xNow.Month, xNow.Day, Time_Start.Hour, Time_Start.Minute, Time_Start.Second, Time_Start.Millisecond)
            Time_End = New DateTime(xNow.Year, xNow.Month, xNow.Day, Time_End.Hour, Time_End.Minute, Time_End.Second, Time_End.Millisecond)
            If Time_End.Year <> Time_Start.Year Then

                xNow = Now
            End If
            ' Val-based reads give 0 for empty or non-numeric fields. Time_Code_ID and the three
            ' charges therefore never throw, even on a short entry.
            Time_Code_ID = CType(Val(Cut(Data__1, Key_Sub)), Integer)
            ETA_EDU = Cut(Data__1, Key_Sub)
            ETA_Core = Cut(Data__1, Key_Sub)
            ETA_Acc = Cut(Data__1, Key_Sub)

            Charge_Service = Val(Cut(Data__1, Key_Sub))
            Charge_Additional = Val(Cut(Data__1, Key_Sub))
            Charge_Full = Val(Cut(Data__1, Key_Sub))
            Shutdown_Message = Cut(Data__1, Key_Sub)
            ' The day-flag text is read here, in its written position, but turned into Days only
            ' after the dates and tax flags. The read order must still follow the order Compile
            ' writes.
            Dim tDays As String = Cut(Data__1, Key_Sub)
            Schedule_Slots = sInt(Cut(Data__1, Key_Sub))

            Dim sDate As String = Cut(Data__1, Key_Sub).Trim
            If Not String.IsNullOrEmpty(sDate) Then Time_Start = Date_TS.SDT(sDate)
            sDate = Cut(Data__1, Key_Sub).Trim
            If Not String.IsNullOrEmpty(sDate) Then Time_End = Date_TS.SDT(sDate)
            ' If the SDT values put start and end in different years, both are pinned to today
            ' again and keep only their times.
            If Time_End.Year <> Time_Start.Year Then

                xNow = Now
                Time_Start = New DateTime(xNow.Year, xNow.Month, xNow.Day, Time_Start.Hour, Time_Start.Minute, Time_Start.Second, Time_Start.Millisecond)
                Time_End = New DateTime(xNow.Year, xNow.Month, xNow.Day, Time_End.Hour, Time_End.Minute, Time_End.Second, Time_End.Millisecond)
            End If

            ' sBool reads the flags written as "True"/"False".
            Always_Tax = sBool(Cut(Data__1, Key_Sub))
            Never_Tax = sBool(Cut(Data__1, Key_Sub))

            ' ReDim Preserve keeps Days at indexes 0 to 6 and keeps its current values until the
            ' assignments below overwrite each of them.
            ReDim Preserve Days(6)
            ' Days is read from a 7-character string of "1" and "0", where position n gives
            ' Days(n). For example, "1000001" sets Days(0) and Days(6). A string shorter than 7
            ' characters throws.
            Days(0) = CType(IIf(tDays(0) = "1", True, False), Boolean) : Days(1) = CType(IIf(tDays(1) = "1", True, False), Boolean) : Days(2) = CType(IIf(tDays(2) = "1", True, False), Boolean) : Days(3) = CType(IIf(tDays(3) = "1", True, False), Boolean) : Days(4) = CType(IIf(tDays(4) = "1", True, False), Boolean) : Days(5) = CType(IIf(tDays(5) = "1", True, False), Boolean) : Days(6) = CType(IIf(tDays(6) = "1", True, False), Boolean)

            Me.ID = sLong(Cut(Data__1, Key_Sub))
            ' A record with an empty or zero ID gets a new one from Misc.Get_Special_ID.
            If Me.ID = 0 Then
                ' A new ID is assigned only in memory. It becomes permanent once the entry is
                ' compiled and saved again.
                Me.ID = Misc.Get_Special_ID
            End If
            Lanmenix_AutoAssign__Enabled = sBool(Cut(Data__1, Key_Sub))
            Lanmenix_AutoAssign__Delay = sInt(Cut(Data__1, Key_Sub))
            Message_To_Customer = Cut(Data__1, Key_Sub)
        End Sub
    End Class
    ''' <summary>
    ''' A tax name and its rate, held in strucLocation.Tax_List. Setup starts that list empty, and
    ''' none of the compile routines here write it.
    ''' </summary>
    Public Class Tax_Area
        Public Name As String
        Public Tax_Amount As Double

    End Class

    ''' <summary>
    ''' This is a value type, so a copy taken from Locs.Location is independent and changes must be
    ''' written back into the array. Setup must run before the array fields are used.
    ''' </summary>
    Public Structure strucLocation
        Public Loc_Name As String
        Public Color_Fore As Color
        Public Color_Back As Color
        ''' <summary>
        ''' The separate R, G and B bytes are not written by any compile routine in this module.
        ''' Only Color_Fore and Color_Back are saved, as ARGB integers.
        ''' </summary>
        Public Color_Fore_R As Byte
        Public Color_Fore_G As Byte
        Public Color_Fore_B As Byte
        Public Color_Back_R As Byte
        Public Color_Back_G As Byte
        Public Color_Back_B As Byte
        Public ID_String As String
        ''' <summary>
        ''' ID_Num links accounts and SVP_OLD entries to this location in Location_Data__Save.
        ''' </summary>
        Public ID_Num As Single
        Public Loc_ID As Long
        Public TimeAdj As Single
        Public PP As Boolean
        Public State_Initial As String
        Public Loc_Initial As String
        Public ETA_RC As String
        Public Night_Start As Byte
        ''' <summary>
        ''' TC_Day, Discount, Referrals, Tax_Name and Tax_Amount are Nothing until Setup runs. All
        ''' compile routines index them from 1, so calling a compile on a location without Setup
        ''' throws.
        ''' </summary>
        Public TC_Day() As Integer
        Public Discount() As strucDiscount
        Public Referrals() As String
        Public AcceptCash As Boolean
        Public AcceptChecks As Boolean
        Public AcceptCredit As Boolean
        Public Loc_Info As String
#Disable Warning IDE1006 ' Naming Styles
        Public Tax_Name() As String
#Enable Warning IDE1006 ' Naming Styles
        Public Tax_Amount() As Double
        Public Tax_List As List(Of Tax_Area)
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
        ''' <summary>
        ''' Social_Sites, Bing_Center, Auth_Adj and the four fields below them are saved only by
        ''' Compile and Compile_v5, so Location_Compile records do not carry them.
        ''' </summary>
        Public Social_Sites As String
        Public Biggest_City As String
        Public Country As String
        Public TimeZone As String
        Public Bing_Center As String
        Public Auth_Adj As String

        Public Fran_ID As String
        Public Proper_Title As String
        Public Dispatch_Numbers As String
        Public Digital_Accounts As String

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
        ''' <summary>
        ''' This pointer is a Single, while strucArea.Location_Pointer is an Integer. The two are
        ''' separate values and are not linked by any code in this module.
        ''' </summary>
        Public Location_Pointer As Single
        Public Map_Overlook As String
        Public TimeCode_Info As String
        ''' <summary>
        ''' Settings is indexed by Loc_Settings values in Setting_Read and Set_Loc, so its length
        ''' sets how many settings can be read or changed.
        ''' </summary>
        Public Settings As String
        Public LS_Res_Active As Boolean
        Public LS_Auto_Active As Boolean
        Public Primary_Center As String
        Public FOO_Adjustment As String
        Public Email_Alerts As String
        Public Services_Block As String
        Public [Override], Disabled_Message As String
        Public Map_NeedUpdate As Boolean
        ''' <summary>
        ''' Active_Units, Call_ID, Call_ID_Day and Map_NeedUpdate are not part of any record written
        ''' here, so they start at their defaults after every load.
        ''' </summary>
        Public Active_Units() As strucUnits
        Public Call_ID As Integer
        Public Call_ID_Day As Byte
        Public Services() As IDSS.Location.Service_Header__Detail
        Public LS_Pricing_Codes As String
        Public LS_Pricing__Centers As String
        Public LS_Res_Pricing As String
        Public LS_Auto_Pricing As String
        Public LS_Extras As String
        Public Overall_Price_Increase As Double
        Public Population As Long
        Public Holiday_Extra As String
        ''' <summary>
        ''' This builds "ST - Name" from State_Initial, and with no State_Initial the prefix is "UK
        ''' - ". A name whose fourth character is "-", such as "SC - Columbia", counts as already
        ''' prefixed. Names under 4 characters skip that check, which would otherwise read past
        ''' their end.
        ''' </summary>
        Function Loc_Name__Full() As String
            If String.IsNullOrEmpty(State_Initial) Then
                Return "UK - " & Loc_Name
            ElseIf Loc_Name.Length < 4 Then
                Return State_Initial.ToUpper & " - " & Loc_Name
            Else
                ' These two names are rewritten exactly; any other spelling goes through the
                ' general rule below. For example, Loc_Name "Knoxville" with State_Initial "tn"
                ' gives "TN - Knoxville".
                Select Case Loc_Name
                    Case "Columbia - SC" : Return "SC - Columbia"
                    Case "Tri-City" : Return "TN - Tri-City"
                    Case Else
                End Select
                If Loc_Name.Substring(3, 1) = "-" Then
                    Return Loc_Name
                Else
                    Return State_Initial.ToUpper & " - " & Loc_Name

                End If
            End If
        End Function
        ''' <summary>
        ''' ReDim without Preserve replaces every array, so calling Setup on a loaded location
        ''' discards its days, discounts, referrals, taxes, units and services. The compile routines
        ''' use indexes 1 to 7, 1 to 10 and 1 to 15 of these arrays.
        ''' </summary>
        Sub Setup()
            ReDim Me.TC_Day(7)
            ReDim Me.Discount(10)
            ReDim Me.Referrals(15)
            ReDim Me.Tax_Name(10)
            ReDim Me.Tax_Amount(10)
            ReDim Me.Active_Units(0)
            ReDim Me.Services(0)
            Tax_List = New List(Of Tax_Area)
        End Sub

        ''' <summary>
        ''' Settings is a string of "1"/"0" flags, one character per Loc_Settings value, with the
        ''' value used as the index. In VB an empty string equals Nothing, so an empty Settings also
        ''' reads False. A Settings string shorter than s + 1 characters throws.
        ''' </summary>
        Public Function Setting_Read(ByVal s As IDSS.Location.Loc_Settings) As Boolean
            ' This relies on Settings having at least s + 1 characters. A Settings string loaded
            ' from an older record may be shorter than newer Loc_Settings values need.
            If Me.Settings = Nothing Then
                Return False
            ElseIf Me.Settings.Substring(s, 1) = "1" Then
                Return True
            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Unlike Setting_Read, this has no test for Nothing, so Settings must hold a string before
        ''' any flag is set.
        ''' </summary>
        Public Sub Set_Loc(ByVal s As IDSS.Location.Loc_Settings, ByVal oChange As Boolean)
            ' This replaces the single flag character at index s. For example, Settings "0100"
            ' with s = 2 and oChange True gives "0110". Settings must already be longer than s
            ' characters; the length of the string never changes.
            Me.Settings = Me.Settings.Substring(0, CType(s, Integer)) & IIf(oChange, "1", "0") & Me.Settings.Substring(CType(s, Integer) + 1)

        End Sub
        ''' <summary>
        ''' Parses TimeCode_Info, text split on "*": a layout number, five header values, then
        ''' entries of 20 fields each, or 22 when the layout is 3. For example, "2*7.5%*10*2*5*8*…"
        ''' gives Fields 2, ReKey_Tax 7.5, ExrtaDupCharge 10, Keys_Per_Job 2, ReKeyWithOut 5 and
        ''' ReKeyWith 8.
        ''' </summary>
        Function Decompile_TimeCode() As strucTC
            ' TC.TC is allocated only inside the loop. When nothing follows the header, TC.TC
            ' stays Nothing, and callers must check before indexing it.
            Dim TC As strucTC
            ' "ð" is accepted as a separator by turning it into "*" before any field is taken.
            Dim Data As String = Me.TimeCode_Info.Trim
            Data = Data.Replace("ð", "*")
            ' The first field gives the layout. A value of 3 means each entry carries two more
            ' fields: a day-flags string and EDU_ETA.
            Dim Fields As Integer = CType(Val(CutIt(Data, "*")), Integer)
            Dim xx As Integer = 0
            ' The five header values may carry a "%" sign, which is stripped before Val. For
            ' example, "7.5%" reads as 7.5.
            TC.ReKey_Tax = Val(CutIt(Data, "*").Replace("%", ""))
            TC.ExrtaDupCharge = Val(CutIt(Data, "*").Replace("%", ""))
            TC.Keys_Per_Job = CType(Val(CutIt(Data, "*").Replace("%", "")), Integer)
            TC.ReKeyWithOut = Val(CutIt(Data, "*").Replace("%", ""))
            TC.ReKeyWith = Val(CutIt(Data, "*").Replace("%", ""))
            Do Until Data = ""
                xx += 1
                ' TC(0) stays unused, and entries fill TC(1) and up. DaysAffected gets 8 slots so
                ' that days can be indexed 1 to 7.
                ReDim Preserve TC.TC(xx)
                ReDim Preserve TC.TC(xx).DaysAffected(7)
                With TC.TC(xx)
                    'FROM ALL STRUC TO CUSTOM STRUC - NEW ONES ARE HIGHER LAYERS IN [TC] CLASS
                    .Name = CutIt(Data, "*") : If .Name = "" Then Exit Do
                    ' Start and end times use CType to Date, so empty or unreadable text throws.
                    ' They follow the current culture's date format.
                    .Time_Start = CType(CutIt(Data, "*"), Date)
                    .Time_End = CType(CutIt(Data, "*"), Date)
                    .Day_Start = CutIt(Data, "*")
                    .Day_End = CutIt(Data, "*")
                    .Tech_ServiceCharge = Val(CutIt(Data, "*"))
                    .LS_ServiceCharge = Val(CutIt(Data, "*"))
                    .LS_Avail = CutIt(Data, "*")
                    .Core_ETA = CutIt(Data, "*")
                    .Account_ETA = CutIt(Data, "*")
                    ' TC_ID uses CType to Byte, so it must be numeric text from 0 to 255 or the
                    ' whole parse throws.
                    .TC_ID = CType(CutIt(Data, "*"), Byte)
                    .Services = CutIt(Data, "*")

                    .ReKey = Val(CutIt(Data, "*"))
                    .Charge_CDU = Val(CutIt(Data, "*"))
                    .Charge_Jump = Val(CutIt(Data, "*"))
                    .Charge_Tire = Val(CutIt(Data, "*"))
                    .Charge_Gas = Val(CutIt(Data, "*"))
                    .Charge_Trunk = Val(CutIt(Data, "*"))
                    .Charge_Pick = Val(CutIt(Data, "*"))
                    .Charge_Bat = Val(CutIt(Data, "*"))
                    ' Services is a flag string read by position for CDU, Jump, Tire, Gas, Trunk,
                    ' Pick and Bat. It must have at least 7 characters.
                    .Used_CDU = CType(IIf(.Services.Substring(0, 1) = "1", True, False), Boolean)
                    .Used_Jump = CType(IIf(.Services.Substring(1, 1) = "1", True, False), Boolean)
                    .Used_Tire = CType(IIf(.Services.Substring(2, 1) = "1", True, False), Boolean)
                    .Used_Gas = CType(IIf(.Services.Substring(3, 1) = "1", True, False), Boolean)
                    .Used_Trunk = CType(IIf(.Services.Substring(4, 1) = "1", True, False), Boolean)
                    .Used_Pick = CType(IIf(.Services.Substring(5, 1) = "1", True, False), Boolean)
                    .Used_Bat = CType(IIf(.Services.Substring(6, 1) = "1", True, False), Boolean)

                    Dim tEDU As String
                    ' Only layout 3 has the day-flag string and EDU_ETA. Any other layout leaves
                    ' EDU_ETA empty and always derives the days from Day_Start and Day_End.
                    If Fields = 3 Then
                        tEDU = CutIt(Data, "*")
                        .EDU_ETA = CutIt(Data, "*")
                    Else
                        tEDU = ""
                    End If

                    ' Without a day-flags string, the days run from Day_Start to Day_End
                    ' inclusive, wrapping from 7 to 1. For example, Day_Start 6 and Day_End 2 mark
                    ' 6, 7, 1 and 2. Day_End must be 1 to 7 or equal Day_Start, or this loop never
                    ' stops.
                    If tEDU = "" Then
                        Dim xLoop As Byte = CType(Val(.Day_Start), Byte)
                        ' The comparison uses Val of Day_End, so a Day_End such as "7" or " 7"
                        ' both stop the walk at day 7.
                        Do Until xLoop = Val(.Day_End)
                            .DaysAffected(xLoop) = True
                            xLoop += CByte(1)
                            If xLoop = 8 Then xLoop = 1
                        Loop
                        ' The last day is marked after the loop ends. When Day_Start equals
                        ' Day_End, for example 3 and 3, only DaysAffected(3) is set.
                        .DaysAffected(xLoop) = True
                    Else
                        ' The day-flags string maps characters 1 to 7 to DaysAffected(1) to (7).
                        ' It must have at least 7 characters.
                        .DaysAffected(1) = CType(IIf(tEDU.Substring(0, 1) = "1", True, False), Boolean)
                        .DaysAffected(2) = CType(IIf(tEDU.Substring(1, 1) = "1", True, False), Boolean)
                        .DaysAffected(3) = CType(IIf(tEDU.Substring(2, 1) = "1", True, False), Boolean)
                        .DaysAffected(4) = CType(IIf(tEDU.Substring(3, 1) = "1", True, False), Boolean)
                        .DaysAffected(5) = CType(IIf(tEDU.Substring(4, 1) = "1", True, False), Boolean)
                        .DaysAffected(6) = CType(IIf(tEDU.Substring(5, 1) = "1", True, False), Boolean)
                        .DaysAffected(7) = CType(IIf(tEDU.Substring(6, 1) = "1", True, False), Boolean)
                    End If
                End With
            Loop
            Return TC
        End Function
#Region "Compile/Decompile"
        ''' <summary>
        ''' key__mid follows every field and key__end ends a record, for both Compile and
        ''' Compile_v5. A field value containing either key misaligns reading.
        ''' </summary>
        Private Const key__mid As String = "$sKu"
        Private Const key__end As String = "fSD]1"
        Function Compile() As String
            Dim Loc_Data As String = ""
            Dim xx As Byte
            Loc_Data &= 152 & key__mid
            Loc_Data &= Me.Loc_Info & key__mid
            Loc_Data &= Me.Color_Back.ToArgb & key__mid
            Loc_Data &= Me.Color_Fore.ToArgb & key__mid
            Loc_Data &= Me.ETA_RC & key__mid
            Loc_Data &= Me.ID_String & key__mid
            Loc_Data &= Me.ID_Num & key__mid
            Loc_Data &= Me.Loc_Name & key__mid
            Loc_Data &= Me.Night_Start & key__mid
            Loc_Data &= Me.PP & key__mid
            Loc_Data &= Me.State_Initial & key__mid
            Loc_Data &= Me.Loc_Initial & key__mid
            Loc_Data &= Me.AcceptCash & key__mid
            Loc_Data &= Me.AcceptChecks & key__mid
            Loc_Data &= Me.AcceptCredit & key__mid

            Loc_Data &= Me.TC_Day(1) & key__mid
            Loc_Data &= Me.TC_Day(2) & key__mid
            Loc_Data &= Me.TC_Day(3) & key__mid
            Loc_Data &= Me.TC_Day(4) & key__mid
            Loc_Data &= Me.TC_Day(5) & key__mid
            Loc_Data &= Me.TC_Day(6) & key__mid
            Loc_Data &= Me.TC_Day(7) & key__mid

            Loc_Data &= Me.Add_Delay_11or12 & key__mid
            Loc_Data &= Me.Add_Delay_13UP & key__mid
            Loc_Data &= Me.Add_Delay_3or4 & key__mid
            Loc_Data &= Me.Add_Delay_5or6 & key__mid
            Loc_Data &= Me.Add_Delay_7or8 & key__mid
            Loc_Data &= Me.Add_Delay_9or10 & key__mid

            Loc_Data &= Me.TimeAdj & key__mid

            For xx = 1 To 10
                Loc_Data &= Me.Discount(xx).Amount & key__mid
                Loc_Data &= Me.Discount(xx).Title & key__mid
                Loc_Data &= Me.Discount(xx).Used & key__mid
            Next
            For xx = 1 To 15
                Loc_Data &= Me.Referrals(xx) & key__mid
            Next
            Loc_Data &= Me.Map_Name & key__mid
            Loc_Data &= Me.Map_Date.ToBinary & key__mid
            Loc_Data &= Me.Map_Used & key__mid

            Loc_Data &= Me.Sch_Name & key__mid
            Loc_Data &= Me.Sch_Date.ToBinary & key__mid

            Loc_Data &= Me.Block_ETA_Sendouts & key__mid

            Loc_Data &= Me.BB_Send_Assign & key__mid
            Loc_Data &= Me.BB_Send_Cancel & key__mid
            Loc_Data &= Me.BB_Send_Accepted_Close & key__mid
            Loc_Data &= Me.BB_Tech_Assign & key__mid

            Loc_Data &= Me.Target_SMTP_Server & key__mid
            For xx = 1 To 10
                Loc_Data &= Me.Tax_Name(xx) & key__mid
                Loc_Data &= Me.Tax_Amount(xx) & key__mid
            Next

            Loc_Data &= Me.Note_CDU & key__mid
            Loc_Data &= Me.Note_Gas & key__mid
            Loc_Data &= Me.Note_JS & key__mid
            Loc_Data &= Me.Note_LS & key__mid
            Loc_Data &= Me.Note_Pick & key__mid
            Loc_Data &= Me.Note_Tire & key__mid
            Loc_Data &= Me.Note_Trunk & key__mid

            Loc_Data &= Me.Tax_Style & key__mid

            Loc_Data &= Me.Req_Zones & key__mid
            Loc_Data &= Me.Area_Codes & key__mid

            Loc_Data &= Me.LS_Instructions & key__mid

            Loc_Data &= Me.Locksmith_Reminder & key__mid
            Loc_Data &= Me.Accept_Resendouts & key__mid

            Loc_Data &= Me.Scheduled_Techs & key__mid
            Loc_Data &= Me.Scheduled_Titles & key__mid
            Loc_Data &= Me.Scheduled_Zones & key__mid
            Loc_Data &= Me.Mapped_Zones & key__mid

            Loc_Data &= Me.Forced_Payments & key__mid

            Loc_Data &= Me.BlockAccepts & key__mid

            Loc_Data &= Me.Office_Number & key__mid
            Loc_Data &= Me.Office_Fax_Number & key__mid

            Loc_Data &= Me.Techs_Can_Cancel & key__mid
            Loc_Data &= Me.Techs_Can_GOA & key__mid
            Loc_Data &= Me.Techs_Required_Mileage & key__mid

            Loc_Data &= Me.Interstates & key__mid
            Loc_Data &= Me.LS_Res_ReKey & key__mid

            Loc_Data &= Me.Single_Accept & key__mid

            Loc_Data &= Me.Location_OPS & key__mid

            Loc_Data &= Me.Pay_Adjustments & key__mid
            Loc_Data &= Me.Holiday_Extra & key__mid

            Loc_Data &= Me.Location_Pointer & key__mid

            Loc_Data &= Me.LS_Res_Active & key__mid
            Loc_Data &= Me.LS_Auto_Active & key__mid
            Loc_Data &= Me.LS_Res_Pricing & key__mid
            Loc_Data &= Me.Settings & key__mid

            Loc_Data &= Me.TimeCode_Info & key__mid
            Loc_Data &= Me.Overall_Price_Increase & key__mid
            Loc_Data &= Me.Population & key__mid

            Loc_Data &= Me.Primary_Center & key__mid
            Loc_Data &= Me.FOO_Adjustment & key__mid
            Loc_Data &= Me.Email_Alerts & key__mid

            Loc_Data &= Me.Services_Block & key__mid

            Loc_Data &= Me.Pal_Check & key__mid

            Loc_Data &= Me.Override & key__mid
            Loc_Data &= Me.Disabled_Message & key__mid

            Loc_Data &= Me.Biggest_City & key__mid
            Loc_Data &= Me.Country & key__mid

            Loc_Data &= Me.Tech_Activation & key__mid
            Loc_Data &= Me.LS_Pricing_Codes & key__mid
            Loc_Data &= Me.LS_Pricing__Centers & key__mid

            Loc_Data &= Me.TimeZone & key__mid

            Loc_Data &= Me.Bing_Center & key__mid

            Loc_Data &= Me.Loc_ID.ToString & key__mid

            Loc_Data &= Me.Auth_Adj & key__mid
            ' Stored_Details is written whole, so the Adv_* and GPS_PW entries travel inside this
            ' one field together with their own delimiters.
            Loc_Data &= Me.Stored_Details & key__mid

            Loc_Data &= Me.Fran_ID & key__mid
            Loc_Data &= Me.Proper_Title & key__mid
            Loc_Data &= Me.Dispatch_Numbers & key__mid
            Loc_Data &= Me.Digital_Accounts & key__mid
            Loc_Data &= Me.Social_Sites & key__mid

            Loc_Data &= key__end
            xx = 0
            Return Loc_Data
        End Function
        ''' <summary>
        ''' Cuts one record off Loc_Data, so a string of several records can be read by repeated
        ''' calls. Fields are read in Compile's order, the first one being the format number 152,
        ''' which is dropped.
        ''' </summary>
        Sub Decompile(ByRef Loc_Data As String)
            Dim tData As String = Cut(Loc_Data, key__end)
            ' Setup runs after the record is taken off Loc_Data. It reallocates the arrays,
            ' Services and Tax_List, so nothing from an earlier load stays in them.
            Me.Setup()
            Cut(tData, key__mid)
            Me.Loc_Info = Cut(tData, key__mid).Trim
            Me.Color_Back = Color.FromArgb(CType(Val(Cut(tData, key__mid)), Integer))
            Me.Color_Fore = Color.FromArgb(CType(Val(Cut(tData, key__mid)), Integer))
            Me.ETA_RC = Cut(tData, key__mid).Trim
            Me.ID_String = Cut(tData, key__mid).Trim
            Me.ID_Num = sSingle(Cut(tData, key__mid).Trim)
            Me.Loc_Name = Cut(tData, key__mid).Trim
            Me.Night_Start = CType(Val(Cut(tData, key__mid)), Byte)
            Me.PP = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.State_Initial = Cut(tData, key__mid).Trim
            Me.Loc_Initial = Cut(tData, key__mid).Trim
            Me.AcceptCash = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.AcceptChecks = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.AcceptCredit = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.TC_Day(1) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(2) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(3) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(4) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(5) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(6) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(7) = CType(Val(Cut(tData, key__mid)), Integer)

            Me.Add_Delay_11or12 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_13UP = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_3or4 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_5or6 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_7or8 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_9or10 = CType(Val(Cut(tData, key__mid)), Byte)

            Me.TimeAdj = CType(Val(Cut(tData, key__mid)), Single)

            For xx As Byte = 1 To 10
                Me.Discount(xx).Amount = Cut(tData, key__mid).Trim
                Me.Discount(xx).Title = Cut(tData, key__mid).Trim
                Me.Discount(xx).Used = CType(Cut(tData, key__mid).Trim, Boolean)
            Next
            For xx As Byte = 1 To 15
                Me.Referrals(xx) = Cut(tData, key__mid).Trim
            Next

            Me.Map_Name = Cut(tData, key__mid).Trim
            ' A date wrapped in "#" characters is accepted, because the "#" characters are
            ' stripped first.
            Me.Map_Date = fDate(Cut(tData, key__mid).Replace("#", "").Trim)

            ' Map_Used and the Boolean fields below are read with CType, so "True"/"False" or
            ' numeric text is needed. An empty field throws.
            Me.Map_Used = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Sch_Name = Cut(tData, key__mid).Trim
            Me.Sch_Date = fDate(Cut(tData, key__mid).Trim)

            Me.Block_ETA_Sendouts = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.BB_Send_Assign = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.BB_Send_Cancel = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.BB_Send_Accepted_Close = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.BB_Tech_Assign = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Target_SMTP_Server = CType(Cut(tData, key__mid).Trim, Byte)
            For xx As Byte = 1 To 10
                Me.Tax_Name(xx) = Cut(tData, key__mid).Trim
                Me.Tax_Amount(xx) = CType(Cut(tData, key__mid).Trim, Double)
            Next
            Me.Note_CDU = Cut(tData, key__mid).Trim
            Me.Note_Gas = Cut(tData, key__mid).Trim
            Me.Note_JS = Cut(tData, key__mid).Trim
            Me.Note_LS = Cut(tData, key__mid).Trim
            Me.Note_Pick = Cut(tData, key__mid).Trim
            Me.Note_Tire = Cut(tData, key__mid).Trim
            Me.Note_Trunk = Cut(tData, key__mid).Trim

            Me.Tax_Style = CType(Cut(tData, key__mid).Trim, Byte)

            Me.Req_Zones = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Area_Codes = Cut(tData, key__mid).Trim
            Me.LS_Instructions = Cut(tData, key__mid).Trim
            Me.Locksmith_Reminder = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Accept_Resendouts = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Scheduled_Techs = Cut(tData, key__mid).Trim
            Me.Scheduled_Titles = Cut(tData, key__mid).Trim
            Me.Scheduled_Zones = Cut(tData, key__mid).Trim
            Me.Mapped_Zones = Cut(tData, key__mid).Trim

            Me.Forced_Payments = CType(Cut(tData, key__mid).Trim, Boolean)


            Me.BlockAccepts = CType(Cut(tData, key__mid).Trim, Boolean)


            Me.Office_Number = Cut(tData, key__mid).Trim
            Me.Office_Fax_Number = Cut(tData, key__mid).Trim
            Me.Techs_Can_Cancel = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Techs_Can_GOA = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Techs_Required_Mileage = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Interstates = Cut(tData, key__mid).Trim
            Me.LS_Res_ReKey = Cut(tData, key__mid).Trim

            Me.Single_Accept = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Location_OPS = Cut(tData, key__mid).Trim

            Me.Pay_Adjustments = Cut(tData, key__mid).Trim
            Me.Holiday_Extra = Cut(tData, key__mid).Trim

            Me.Location_Pointer = CType(Val(Cut(tData, key__mid)), Single)
            Me.LS_Res_Active = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.LS_Auto_Active = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.LS_Res_Pricing = Cut(tData, key__mid).Trim
            Me.Settings = Cut(tData, key__mid).Trim


            Me.TimeCode_Info = Cut(tData, key__mid).Trim
            Me.Overall_Price_Increase = CType(Val(Cut(tData, key__mid)), Double)
            Me.Population = CType(Val(Cut(tData, key__mid)), Long)

            Me.Primary_Center = Cut(tData, key__mid)
            Me.FOO_Adjustment = Cut(tData, key__mid)
            Me.Email_Alerts = Cut(tData, key__mid)

            Me.Services_Block = Cut(tData, key__mid)

            Me.Pal_Check = Cut(tData, key__mid)

            Me.Override = Cut(tData, key__mid)
            Me.Disabled_Message = Cut(tData, key__mid)

            Me.Biggest_City = Cut(tData, key__mid)
            Me.Country = Cut(tData, key__mid)

            Me.Tech_Activation = sBool(Cut(tData, key__mid))
            Me.LS_Pricing_Codes = Cut(tData, key__mid)
            Me.LS_Pricing__Centers = Cut(tData, key__mid)

            Me.TimeZone = Cut(tData, key__mid)
            Me.Bing_Center = Cut(tData, key__mid)

            ' Loc_ID is read through sLong.
            Me.Loc_ID = sLong(Cut(tData, key__mid))

            Me.Auth_Adj = Cut(tData, key__mid)
            Me.Stored_Details = Cut(tData, key__mid)

            Me.Fran_ID = Cut(tData, key__mid)
            Me.Proper_Title = Cut(tData, key__mid)
            Me.Dispatch_Numbers = Cut(tData, key__mid)
            Me.Digital_Accounts = Cut(tData, key__mid)
            Me.Social_Sites = Cut(tData, key__mid)
            ReDim Preserve Me.Services(0)
            If Services_Block <> "" Then
                Dim ServiceBlock As String = Services_Block
                Dim xx As Integer = 0
                Do Until ServiceBlock = ""
                    xx += 1
                    ReDim Preserve Me.Services(xx)
                    Services(xx).Decompile(ServiceBlock)
                Loop
            End If

        End Sub

        Function Compile_v5() As String


            Dim Loc_Data As String = ""
            Dim xx As Byte

            Loc_Data &= Me.Loc_Info & key__mid
            Loc_Data &= Me.Color_Back.ToArgb & key__mid
            Loc_Data &= Me.Color_Fore.ToArgb & key__mid
            Loc_Data &= Me.ETA_RC & key__mid
            Loc_Data &= Me.ID_String & key__mid
            Loc_Data &= Me.ID_Num & key__mid
            Loc_Data &= Me.Loc_Name & key__mid
            Loc_Data &= Me.Night_Start & key__mid
            Loc_Data &= Me.PP & key__mid
            Loc_Data &= Me.State_Initial & key__mid
            Loc_Data &= Me.Loc_Initial & key__mid
            Loc_Data &= Me.AcceptCash & key__mid
            Loc_Data &= Me.AcceptChecks & key__mid
            Loc_Data &= Me.AcceptCredit & key__mid

            Loc_Data &= Me.TC_Day(1) & key__mid
            Loc_Data &= Me.TC_Day(2) & key__mid
            Loc_Data &= Me.TC_Day(3) & key__mid
            Loc_Data &= Me.TC_Day(4) & key__mid
            Loc_Data &= Me.TC_Day(5) & key__mid
            Loc_Data &= Me.TC_Day(6) & key__mid
            Loc_Data &= Me.TC_Day(7) & key__mid

            Loc_Data &= Me.Add_Delay_11or12 & key__mid
            Loc_Data &= Me.Add_Delay_13UP & key__mid
            Loc_Data &= Me.Add_Delay_3or4 & key__mid
            Loc_Data &= Me.Add_Delay_5or6 & key__mid
            Loc_Data &= Me.Add_Delay_7or8 & key__mid
            Loc_Data &= Me.Add_Delay_9or10 & key__mid

            Loc_Data &= Me.TimeAdj & key__mid

            For xx = 1 To 10
                Loc_Data &= Me.Discount(xx).Amount & key__mid
                Loc_Data &= Me.Discount(xx).Title & key__mid
                Loc_Data &= Me.Discount(xx).Used & key__mid
            Next
            For xx = 1 To 15
                Loc_Data &= Me.Referrals(xx) & key__mid
            Next

            Loc_Data &= Me.Sch_Name & key__mid
            Loc_Data &= Date_TS.SDT(Me.Sch_Date) & key__mid

            Loc_Data &= Me.Block_ETA_Sendouts & key__mid

            Loc_Data &= Me.BB_Send_Assign & key__mid
            Loc_Data &= Me.BB_Send_Cancel & key__mid
            Loc_Data &= Me.BB_Send_Accepted_Close & key__mid
            Loc_Data &= Me.BB_Tech_Assign & key__mid

            Loc_Data &= Me.Target_SMTP_Server & key__mid
            For xx = 1 To 10
                Loc_Data &= Me.Tax_Name(xx) & key__mid
                Loc_Data &= Me.Tax_Amount(xx) & key__mid
            Next
            Loc_Data &= Me.Note_CDU & key__mid
            Loc_Data &= Me.Note_Gas & key__mid
            Loc_Data &= Me.Note_JS & key__mid
            Loc_Data &= Me.Note_LS & key__mid
            Loc_Data &= Me.Note_Pick & key__mid
            Loc_Data &= Me.Note_Tire & key__mid

            Loc_Data &= Me.Note_Trunk & key__mid
            Loc_Data &= Me.Tax_Style & key__mid

            Loc_Data &= Me.Req_Zones & key__mid
            Loc_Data &= Me.Area_Codes & key__mid

            Loc_Data &= Me.LS_Instructions & key__mid
            Loc_Data &= Me.Locksmith_Reminder & key__mid
            Loc_Data &= Me.Accept_Resendouts & key__mid

            Loc_Data &= Me.Scheduled_Techs & key__mid
            Loc_Data &= Me.Scheduled_Titles & key__mid
            Loc_Data &= Me.Scheduled_Zones & key__mid
            Loc_Data &= Me.Mapped_Zones & key__mid

            Loc_Data &= Me.Forced_Payments & key__mid
            Loc_Data &= Me.BlockAccepts & key__mid

            Loc_Data &= Me.Office_Number & key__mid
            Loc_Data &= Me.Office_Fax_Number & key__mid
            Loc_Data &= Me.Techs_Can_Cancel & key__mid
            Loc_Data &= Me.Techs_Can_GOA & key__mid
            Loc_Data &= Me.Techs_Required_Mileage & key__mid

            Loc_Data &= Me.Interstates & key__mid
            Loc_Data &= Me.LS_Res_ReKey & key__mid

            Loc_Data &= Me.Single_Accept & key__mid
            Loc_Data &= Me.Location_OPS & key__mid

            Loc_Data &= Me.Pay_Adjustments & key__mid
            Loc_Data &= Me.Holiday_Extra & key__mid
            Loc_Data &= Me.Location_Pointer & key__mid

            Loc_Data &= Me.LS_Res_Active & key__mid
            Loc_Data &= Me.LS_Auto_Active & key__mid
            Loc_Data &= Me.LS_Res_Pricing & key__mid
            Loc_Data &= Me.Settings & key__mid

            Loc_Data &= Me.TimeCode_Info & key__mid
            Loc_Data &= Me.Overall_Price_Increase & key__mid
            Loc_Data &= Me.Population & key__mid

            Loc_Data &= Me.Primary_Center & key__mid
            Loc_Data &= Me.FOO_Adjustment & key__mid
            Loc_Data &= Me.Email_Alerts & key__mid
            Loc_Data &= Me.Services_Block & key__mid
            Loc_Data &= Me.Pal_Check & key__mid
            Loc_Data &= Me.Override & key__mid
            Loc_Data &= Me.Disabled_Message & key__mid
            Loc_Data &= Me.Biggest_City & key__mid
            Loc_Data &= Me.Country & key__mid
            Loc_Data &= Me.Tech_Activation & key__mid
            Loc_Data &= Me.LS_Pricing_Codes & key__mid
            Loc_Data &= Me.LS_Pricing__Centers & key__mid
            Loc_Data &= Me.TimeZone & key__mid
            Loc_Data &= Me.Bing_Center & key__mid

            Loc_Data &= Me.Loc_ID.ToString & key__mid
            Loc_Data &= Me.Auth_Adj & key__mid
            Loc_Data &= Me.Stored_Details & key__mid
            Loc_Data &= Me.Fran_ID & key__mid
            Loc_Data &= Me.Proper_Title & key__mid
            Loc_Data &= Me.Dispatch_Numbers & key__mid
            Loc_Data &= Me.Digital_Accounts & key__mid
            Loc_Data &= Me.Social_Sites & key__mid

            Loc_Data &= key__end
            xx = 0
            Return Loc_Data
        End Function
        Sub Decompile_v5(ByRef Loc_Data As String)
            Dim tData As String = Cut(Loc_Data, key__end)

            Me.Loc_Info = Cut(tData, key__mid).Trim
            Me.Color_Back = Color.FromArgb(sInt(Cut(tData, key__mid)))
            Me.Color_Fore = Color.FromArgb(sInt(Cut(tData, key__mid)))
            Me.ETA_RC = Cut(tData, key__mid).Trim
            Me.ID_String = Cut(tData, key__mid).Trim
            Me.ID_Num = CType(Cut(tData, key__mid).Trim, Single)
            Me.Loc_Name = Cut(tData, key__mid).Trim
            Me.Night_Start = CType(Val(Cut(tData, key__mid)), Byte)
            ' PP and the three Accept flags use sBool in this layout, while the other Booleans
            ' below still use CType and throw on empty text.
            Me.PP = sBool(Cut(tData, key__mid).Trim)
            Me.State_Initial = Cut(tData, key__mid).Trim
            Me.Loc_Initial = Cut(tData, key__mid).Trim
            Me.AcceptCash = sBool(Cut(tData, key__mid).Trim)
            Me.AcceptChecks = sBool(Cut(tData, key__mid).Trim)
            Me.AcceptCredit = sBool(Cut(tData, key__mid).Trim)

            Me.TC_Day(1) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(2) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(3) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(4) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(5) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(6) = CType(Val(Cut(tData, key__mid)), Integer)
            Me.TC_Day(7) = CType(Val(Cut(tData, key__mid)), Integer)

            Me.Add_Delay_11or12 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_13UP = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_3or4 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_5or6 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_7or8 = CType(Val(Cut(tData, key__mid)), Byte)
            Me.Add_Delay_9or10 = CType(Val(Cut(tData, key__mid)), Byte)

            Me.TimeAdj = CType(Val(Cut(tData, key__mid)), Single)

            For xx As Byte = 1 To 10
                Me.Discount(xx).Amount = Cut(tData, key__mid).Trim
                Me.Discount(xx).Title = Cut(tData, key__mid).Trim
                Me.Discount(xx).Used = CType(Cut(tData, key__mid).Trim, Boolean)
            Next
            For xx As Byte = 1 To 15
                Me.Referrals(xx) = Cut(tData, key__mid).Trim
            Next

            Me.Sch_Name = Cut(tData, key__mid).Trim
            ' Sch_Date is read back with Date_TS.SDT, matching how Compile_v5 wrote it.
            Me.Sch_Date = Date_TS.SDT(Cut(tData, key__mid).Trim)

            Me.Block_ETA_Sendouts = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.BB_Send_Assign = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.BB_Send_Cancel = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.BB_Send_Accepted_Close = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.BB_Tech_Assign = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Target_SMTP_Server = CType(Cut(tData, key__mid).Trim, Byte)
            For xx As Byte = 1 To 10
                Me.Tax_Name(xx) = Cut(tData, key__mid).Trim
                Me.Tax_Amount(xx) = CType(Cut(tData, key__mid).Trim, Double)
            Next
            Me.Note_CDU = Cut(tData, key__mid).Trim
            Me.Note_Gas = Cut(tData, key__mid).Trim
            Me.Note_JS = Cut(tData, key__mid).Trim
            Me.Note_LS = Cut(tData, key__mid).Trim
            Me.Note_Pick = Cut(tData, key__mid).Trim
            Me.Note_Tire = Cut(tData, key__mid).Trim

            Me.Note_Trunk = Cut(tData, key__mid).Trim
            Me.Tax_Style = CType(Cut(tData, key__mid).Trim, Byte)

            Me.Req_Zones = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Area_Codes = Cut(tData, key__mid).Trim

            Me.LS_Instructions = Cut(tData, key__mid).Trim
            Me.Locksmith_Reminder = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Accept_Resendouts = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Scheduled_Techs = Cut(tData, key__mid).Trim
            Me.Scheduled_Titles = Cut(tData, key__mid).Trim
            Me.Scheduled_Zones = Cut(tData, key__mid).Trim
            Me.Mapped_Zones = Cut(tData, key__mid).Trim

            Me.Forced_Payments = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.BlockAccepts = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Office_Number = Cut(tData, key__mid).Trim
            Me.Office_Fax_Number = Cut(tData, key__mid).Trim
            Me.Techs_Can_Cancel = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Techs_Can_GOA = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Techs_Required_Mileage = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.Interstates = Cut(tData, key__mid).Trim
            Me.LS_Res_ReKey = Cut(tData, key__mid).Trim

            Me.Single_Accept = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.Location_OPS = Cut(tData, key__mid).Trim

            Me.Pay_Adjustments = Cut(tData, key__mid).Trim
            Me.Holiday_Extra = Cut(tData, key__mid).Trim

            Me.Location_Pointer = CType(Val(Cut(tData, key__mid)), Single)
            Me.LS_Res_Active = CType(Cut(tData, key__mid).Trim, Boolean)
            Me.LS_Auto_Active = CType(Cut(tData, key__mid).Trim, Boolean)

            Me.LS_Res_Pricing = Cut(tData, key__mid).Trim
            Me.Settings = Cut(tData, key__mid).Trim

            Me.TimeCode_Info = Cut(tData, key__mid).Trim
            Me.Overall_Price_Increase = CType(Val(Cut(tData, key__mid)), Double)
            Me.Population = CType(Val(Cut(tData, key__mid)), Long)

            Me.Primary_Center = Cut(tData, key__mid)
            Me.FOO_Adjustment = Cut(tData, key__mid)
            Me.Email_Alerts = Cut(tData, key__mid)
            Me.Services_Block = Cut(tData, key__mid)
            Me.Pal_Check = Cut(tData, key__mid)
            Me.Override = Cut(tData, key__mid)
            Me.Disabled_Message = Cut(tData, key__mid)
            Me.Biggest_City = Cut(tData, key__mid)
            Me.Country = Cut(tData, key__mid)
            Me.Tech_Activation = sBool(Cut(tData, key__mid))
            Me.LS_Pricing_Codes = Cut(tData, key__mid)
            Me.LS_Pricing__Centers = Cut(tData, key__mid)
            Me.TimeZone = Cut(tData, key__mid)
            Me.Bing_Center = Cut(tData, key__mid)

            Me.Loc_ID = sLong(Cut(tData, key__mid))

            Me.Auth_Adj = Cut(tData, key__mid)
            Me.Stored_Details = Cut(tData, key__mid)
            Me.Fran_ID = Cut(tData, key__mid)
            Me.Proper_Title = Cut(tData, key__mid)
            Me.Dispatch_Numbers = Cut(tData, key__mid)
            Me.Digital_Accounts = Cut(tData, key__mid)
            Me.Social_Sites = Cut(tData, key__mid)
            ' Services restarts at slot 0, and each entry is appended from index 1 while
            ' ServiceBlock still holds text.
            ReDim Preserve Me.Services(0)
            If Services_Block <> "" Then
                Dim ServiceBlock As String = Services_Block
                Dim xx As Integer = 0
                Do Until ServiceBlock = ""
                    xx += 1
                    ReDim Preserve Me.Services(xx)
                    ' Each service gets a new instance before it parses its share of the block.
                    Services(xx) = New IDSS.Location.Service_Header__Detail
                    Services(xx).Decompile(ServiceBlock)
                Loop
            End If
        End Sub
#End Region
        ''' <summary>
        ''' This holds the Adv_* and GPS_PW values as entries of the form "KEY:+:value", each closed
        ''' by "k?v+". It is saved as a single field of the Compile and Compile_v5 records.
        ''' </summary>
        Private Stored_Details As String
#Region "Schedule Button Headers"

        ''' <summary>
        ''' Each of these properties reads or writes one entry in Stored_Details under a fixed
        ''' three-letter key. Because strucLocation is a value type, setting a property on a copy
        ''' leaves the array element unchanged.
        ''' </summary>
        Public Property Adv_Webpage() As String
            Get
                Return Get_Value("AWP")
            End Get
            Set(ByVal Value As String)
                Set_Value("AWP", Value)
            End Set
        End Property
        Public Property Adv_City() As String
            Get
                Return Get_Value("ACY")
            End Get
            Set(ByVal Value As String)
                Set_Value("ACY", Value)
            End Set
        End Property
        Public Property Adv_State() As String
            Get
                Return Get_Value("AST")
            End Get
            Set(ByVal Value As String)
                Set_Value("AST", Value)
            End Set
        End Property
        Public Property Adv_Zipcode() As String
            Get
                Return Get_Value("AZP")
            End Get
            Set(ByVal Value As String)
                Set_Value("AZP", Value)
            End Set
        End Property
        Public Property Adv_Address() As String
            Get
                Return Get_Value("AAD")
            End Get
            Set(ByVal Value As String)
                Set_Value("AAD", Value)
            End Set
        End Property
        Public Property GPS_PW() As String
            Get
                Return Get_Value("GPW")
            End Get
            Set(ByVal Value As String)
                Set_Value("GPW", Value)
            End Set
        End Property
        ''' <summary>
        ''' Worked example: with Stored_Details "AWP:+:xk?v+ACY:+:yk?v+", Set_Value("AWP", "z")
        ''' finds the first entry and keeps "ACY:+:yk?v+" after it. The result is
        ''' "ACY:+:yk?v+AWP:+:zk?v+".
        ''' </summary>
        Private Sub Set_Value(ByVal sKey As String, ByVal sValue As String)
            If Me.Stored_Details Is Nothing Then Me.Stored_Details = ""
            ' Both delimiters are removed from the value so that it cannot split an entry or match
            ' as a key. If the value is empty after that, it is ignored and an existing key keeps
            ' its old value.
            sValue = sValue.Replace(":+:", "").Replace("k?v+", "")
            If String.IsNullOrEmpty(sValue) = False Then
                ' ":+:" has been removed from the value, so a "KEY:+:" match can only come from a
                ' key, not from text inside another entry's value.
                If Me.Stored_Details.Contains(sKey & ":+:") Then
                    Dim tDetails As String = Me.Stored_Details
                    Dim xDetail As String = ""
                    Dim vDetail As String = ""
                    Do Until tDetails = ""
                        xDetail = Cut(tDetails, "k?v+")
                        If xDetail.Contains(sKey & ":+:") Then
                            ' The entries before the match and those after it are kept, and the
                            ' new entry goes last. Updating a key therefore moves it to the end of
                            ' the list.
                            Me.Stored_Details = vDetail & tDetails & IIf(sValue <> "", sKey & ":+:" & sValue & "k?v+", "")
                            Exit Sub
                        Else
                            vDetail &= xDetail & "k?v+"
                        End If
                    Loop
                    Me.Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
                Else
                    Me.Stored_Details &= sKey & ":+:" & sValue.Replace(":+:", "") & "k?v+"
                End If
            End If
        End Sub
        ''' <summary>
        ''' Scans the entries in order and returns the text after ":+:" in the first entry that
        ''' contains the key. For "ACY:+:yk?v+", Get_Value("ACY") gives "y".
        ''' </summary>
        Private Function Get_Value(ByVal sKey As String) As String
            ' A missing key gives "", and so does a Stored_Details of Nothing, which is set to ""
            ' here.
            If Me.Stored_Details Is Nothing Then
                Me.Stored_Details = ""
                Return ""
            Else
                Dim tDetails As String = Me.Stored_Details
                Do Until tDetails = ""
                    Dim xDetail As String = Cut(tDetails, "k?v+")
                    If xDetail.Contains(sKey & ":+:") Then
                        Cut(xDetail, ":+:")
                        Return xDetail
                    End If
                Loop
                Return ""
            End If
        End Function
#End Region

    End Structure
    ''' <summary>
    ''' This is a value type, so changes to a copy taken from Locs.Area must be written back into
    ''' the array.
    ''' </summary>
    Public Structure strucArea
        Public UID As Long
        Public Area_Name As String
        Public Tax_Rate As Decimal
        Public OOA_Charge As Double
        Public Location_Num__PHASEOUT As Single
        Public Loc_ID As Long
        ''' <summary>
        ''' This is an index into Locs.Location, where 0 means the area is not linked to a location.
        ''' </summary>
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
        Public Tax_Area As String

#Region "Compile/Decompile"
        Public Function Compile() As String
            Return "" & UID & "hg95ks" &
                Area_Name & "hg95ks" &
                Tax_Rate & "hg95ks" &
                OOA_Charge & "hg95ks" &
                Location_Num__PHASEOUT & "hg95ks" &
                OOA_Charge_night & "hg95ks" &
                CoverType & "hg95ks" &
                Message & "hg95ks" &
                Inside_Zone & "hg95ks" &
                State_Initial & "hg95ks" &
                Dup & "hg95ks" &
                Do_Not_Cover__Message & "hg95ks" &
                Additional_Charge & "hg95ks" &
                Additional_ETA & "hg95ks" &
                No_EDU & "hg95ks" &
                Services_Provided & "hg95ks" &
                Me.Tax_Area & "hg95ks" &
                Loc_ID.ToString & "hg95ks" &
                "juAfj4"
        End Function
        ''' <summary>
        ''' Dup and No_EDU are written as "True"/"False" and read with CType, which throws on any
        ''' other text, an empty field included.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            ' Cuts one record off sBlock up to "juAfj4", so sBlock keeps the next record. Fields
            ' are then taken from tBlock in Compile's order.
            Dim tBlock As String = Cut(sBlock, "juAfj4")
            Me.UID = CType(Val(Cut(tBlock, "hg95ks")), Long)
            Me.Area_Name = Cut(tBlock, "hg95ks")
            Me.Tax_Rate = CType(Val(Cut(tBlock, "hg95ks")), Decimal)
            Me.OOA_Charge = Val(Cut(tBlock, "hg95ks"))
            Me.Location_Num__PHASEOUT = CType(Val(Cut(tBlock, "hg95ks")), Single)
            Me.OOA_Charge_night = Val(Cut(tBlock, "hg95ks"))
            Me.CoverType = CType(Val(Cut(tBlock, "hg95ks")), Byte)
            Me.Message = Cut(tBlock, "hg95ks")
            Me.Inside_Zone = CType(Val(Cut(tBlock, "hg95ks")), Byte)
            Me.State_Initial = Cut(tBlock, "hg95ks")
            Me.Dup = CType(Cut(tBlock, "hg95ks"), Boolean)
            Me.Do_Not_Cover__Message = Cut(tBlock, "hg95ks")
            Me.Additional_Charge = Cut(tBlock, "hg95ks")
            Me.Additional_ETA = Cut(tBlock, "hg95ks")
            Me.No_EDU = CType(Cut(tBlock, "hg95ks"), Boolean)
            Me.Services_Provided = Cut(tBlock, "hg95ks")
            Me.Tax_Area = Cut(tBlock, "hg95ks")
            ' Loc_ID goes through sLong, unlike UID, which uses Val.
            Me.Loc_ID = sLong(Cut(tBlock, "hg95ks"))
        End Sub
#End Region
        ''' <summary>
        ''' CoverType codes 0 to 7 map to the labels below, and any other value shows as "Unknown-"
        ''' followed by the number.
        ''' </summary>
        Function Cover_Type__toString() As String
            Select Case Me.CoverType
                Case 0 : Return "Cover"
                Case 1 : Return "Day Only"
                Case 2 : Return "Night Only"
                Case 3 : Return "Do Not Cover"
                Case 4 : Return "Ask If Able"
                Case 5 : Return "NO RC / Cash Only"
                Case 6 : Return "Message"
                Case 7 : Return "No Cover Message"
                Case Else : Return "Unknown-" & Me.CoverType.ToString
            End Select
        End Function
    End Structure
    Public Structure strucDiscount
        Public Amount As String
        Public Title As String
        Public Used As Boolean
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
    ''' One entry parsed from TimeCode_Info. The Used_* flags come from the first seven characters
    ''' of Services, and DaysAffected runs from 1 to 7.
    ''' </summary>
    Public Structure strucNTC

        Public Name As String
        Public Time_Start As DateTime
        Public Time_End As DateTime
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
        ' The emergency (PIT) rate; the time-code text carries none, so it stays 0.
        Public Charge_Emergency As Double
        Public Used_CDU As Boolean
        Public Used_Jump As Boolean
        Public Used_Tire As Boolean
        Public Used_Gas As Boolean
        Public Used_Trunk As Boolean
        Public Used_Pick As Boolean
        Public Used_Bat As Boolean
        Public DaysAffected() As Boolean
    End Structure
    Public Structure strucTimeCode
        Public Time_Starts As Date
        Public Time_Ends As Date
        Public CDU As Double
        Public TC As Double
        Public JS As Double
        Public Gas As Double
        Public LP As Double
        ''' <summary>
        ''' MDuty, MDuty_Used and LS_Service are not part of the TimeCode_Compile record, so they
        ''' reset to defaults after a reload.
        ''' </summary>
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
    ''' <summary>
    ''' The element type of strucLocation.Active_Units. It is not written by any compile routine in
    ''' this module.
    ''' </summary>
    Public Structure strucUnits
        Public Tech_ID As String
        Public Unit_ID As String
        Public Unit_PagerA As String
        Public Unit_PagerB As String
        Public Unit_Cell As String
    End Structure
#End Region
End Module
