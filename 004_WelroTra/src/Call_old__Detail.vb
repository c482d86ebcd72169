Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Personnel
Public Structure Call_old__Detail
    Dim Cus_Name As String
    Dim Call_ID As Long
    ''' <summary>
    ''' Written with Guid.ToString and read back with sGuid. Compile_3 and Compile_4 both put it in
    ''' the slot after Loc_ID.
    ''' </summary>
    Dim Call_UID As Guid
    Dim Call_ID_Tracker As Long
    ''' <summary>
    ''' One Dim declares four String fields. Only Loc and Address appear in Compile_3 and Compile_4.
    ''' </summary>
    Dim Loc, LocCity, Address, Add_Cross As String
    ''' <summary>
    ''' Tech_Direct_ is the backing field of the Tech_Direct property. Tech_Displayed_ID is assigned
    ''' here only by that property's setter, and it has no slot of its own in any record.
    ''' </summary>
    Dim MeetAt, Task, Tech_Direct_, Tech_Displayed_ID As String
    Dim Status As Pulsar_Call_Screen.Call_Status
    Dim Dispatched_By As String
    Dim Dispatched_By_Length As Long 'not dated
    Dim Car_Year As Integer
    Dim Car_Make, Car_Model, Car_Color As String
    Dim Price_Quoted As Double
    Dim Price_Info As String
    ''' <summary>
    ''' Holds framed tag IDs joined end to end, as kept by Add_Tag and Remove_Tag. Of the two
    ''' writers, only Compile_4 stores it, as its last slot.
    ''' </summary>
    Dim Tags As String
    Dim Phone_CallBack As String
    Dim Phone_CallID As String
    ''' <summary>
    ''' Both JSON imports prepend labelled fragments such as "plate: " to this text, so the newest
    ''' note comes first. Extra_Notes__To_String returns it with CRLF line endings.
    ''' </summary>
    Dim Extra_Notes As String
    ''' <summary>
    ''' Each of StatusDate and StatusGMTDate stores five times: Arrived, Dispatched, Enroute,
    ''' JobAccepted and CompleteJob. The records write the first four GMT times together, then
    ''' CompleteJob GMT after Call_UID, and the five local times after that.
    ''' </summary>
    Dim StatusDate As strucSTime
    Dim StatusGMTDate As strucSTime
    Dim RCName As String
    Dim RCMem As String
    Dim RCPO As String
    Dim Referral As String
    Dim Business As String
    Dim Price_ADJ As Integer
    Dim Discount As Byte
    Dim TC As Byte
    Dim OOA As Decimal
    Dim HoliHaz As Decimal
    Dim Tax As Double
    Dim Task_Notes As String
    Dim GOA_Amt As Double
    Dim Cancelled As Boolean
    Dim GPS_Lon As Decimal
    Dim GPS_Lat As Decimal
    Dim ETA_Given As String
    Dim ETA_Update As String
    Dim Mark_NO_Responce As Boolean
    Dim Scheduled_Date As Date
    Dim Call_Loc_ID As String
    Dim Customer_ZipCode As String
    Dim Selected_Zone As String
    Dim ETA_Req_Count As Integer
    Dim Call_Type As String
    Dim Sleeper_Schedule_Active As Boolean
    Dim Sleeper_Schedule_GMT As Date
    Dim Task_ID As String
    Dim National_Account As Boolean
    Dim RCID As Long
    Dim Sendout_Info As String
    Dim Email_Address As String
    Dim Fax_URL As String
    Dim Referral__Data As String
    Dim Tax__Data As String
    Dim Discount__Data As String
    Dim Auth_Adj As String
    Dim Loc_ID As Long
    Dim Close_Information As String
    Dim Parent_Call As Guid
    ''' <summary>
    ''' Message_LastIn through Billed are outside both record layouts, so decoding leaves them
    ''' unchanged. Disp_Closed is read here only by Disp_Closed__Lookup.
    ''' </summary>
    Dim Message_LastIn As String
    Dim Message_LastOut As String
    Dim Message_Alert As Boolean
    Dim InvoiceNum As Long
    Dim Cancel_Reason As String
    Dim Disp_Closed As String
    Dim EventLog As String
    Dim ReSent As Byte
    Dim ETA_Reminder As Boolean
    Dim Billed As Billing_Types
    Dim Veh_Vin As String
    Dim Reminder_5Min As Date
    Dim Dispatched_Center As String
    Dim Sch_Details As String
    ''' <summary>
    ''' Parts, Work_Time and Tech_Mileage have no slot in either record layout.
    ''' </summary>
    Dim Parts As String
    Dim Work_Time As Integer
    Dim Tech_Mileage As String
    Dim Loc_State As String
    Dim Loc_Zipcode As String
    Dim Customer_Pager As String
    Dim Live_IDs As String
    Friend Job_Stage As Integer
    Dim Tax_Area As String
    Dim Tax_Rate As String
    Dim Account__Vendor_ID As String
    Dim Account__Tracking_ID As String
    Dim Account__Extra As String
    Dim Active_Flags As String
    Dim Price_Added_Tax As Decimal

    ''' <summary>
    ''' Separators for the packed record. Changing either one makes stored records unreadable by
    ''' these readers.
    ''' </summary>
    Private Const key_mid As String = "{" + "cYk"
    ''' <summary>
    ''' Compile_3 and Compile_4 put key_mid directly before this marker, so the last field is also
    ''' followed by key_mid. That lets the final Cut in each reader stop at the right place.
    ''' </summary>
    Private Const key_znd As String = "%" + "L,r" + "/"
    Function Extra_Notes__To_String() As String
        ' Drops every CR, then turns each LF into CRLF, so "a" CR LF "b" and "a" LF "b" both give
        ' "a" CR LF "b". A lone CR is removed, which joins the lines it separated.
        Return (Me.Extra_Notes.Replace(vbCr, "").Replace(vbLf, vbCrLf))
    End Function
    ''' <summary>
    ''' Price_Info has no separate storage from this property, yet both record layouts write it
    ''' twice, once as Price_Info and once as Quote_Breakdown.
    ''' </summary>
    Public Property Quote_Breakdown() As String
        Get
            Return Price_Info
        End Get
        Set(ByVal value As String)
            Price_Info = value
        End Set
    End Property
    ''' <summary>
    ''' Falls back to the raw Dispatched_By value when Mgr.Get_Per returns Nothing.
    ''' </summary>
    Function Dispatched_By__Lookup() As String
        ' The stored Dispatched_By text is used as the key for Mgr.Get_Per, and on a match the
        ' person's Display_Name replaces it in the result.
        Dim _Per As Personnel__Detail = Mgr.Get_Per(Dispatched_By)
        If IsNothing(_Per) Then Return Dispatched_By
        Return _Per.Display_Name
    End Function
    ''' <summary>
    ''' Same fallback as Dispatched_By__Lookup, for Disp_Closed.
    ''' </summary>
    Function Disp_Closed__Lookup() As String
        Dim _Per As Personnel__Detail = Mgr.Get_Per(Disp_Closed)
        If IsNothing(_Per) Then Return Disp_Closed
        Return _Per.Display_Name
    End Function
    ''' <summary>
    ''' Setting this also sets Tech_Displayed_ID from Personnel_OLD_LIST and
    ''' My_Settings.View_Tech_Names as they stand at that moment, so decoding a record refreshes the
    ''' display ID too.
    ''' </summary>
    Public Property Tech_Direct() As String
        Get
            Return Tech_Direct_
        End Get
        Set(ByVal value As String)
            Tech_Direct_ = value
            Dim i As Integer
            ' Index 0 is never checked. If nothing matches, the loop ends with i one past the
            ' upper bound, which the next line tests. An empty value never matches because entries
            ' with an empty ID are skipped.
            For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(i).ID <> "" AndAlso Personnel_OLD_LIST(i).ID = value Then
                    Exit For
                End If
            Next
            ' Unknown or empty IDs are displayed as given.
            If i > Personnel_OLD_LIST.GetUpperBound(0) Then Me.Tech_Displayed_ID = Me.Tech_Direct_ : Exit Property
            ' Chooses the Call_Sign if one is set, otherwise at most six characters of Per_Name,
            ' for example "Abcdefgh" becomes "Abcdef". When View_Tech_Names is off, it uses
            ' Displayed_ID instead.
            If My_Settings.View_Tech_Names Then
                If Personnel_OLD_LIST(i).Call_Sign <> "" Then
                    Me.Tech_Displayed_ID = Personnel_OLD_LIST(i).Call_Sign
                ElseIf Personnel_OLD_LIST(i).Per_Name.Length > 6 Then
                    Me.Tech_Displayed_ID = Personnel_OLD_LIST(i).Per_Name.Substring(0, 6)
                Else
                    Me.Tech_Displayed_ID = Personnel_OLD_LIST(i).Per_Name
                End If
            Else
                Me.Tech_Displayed_ID = Personnel_OLD_LIST(i).Displayed_ID
            End If
        End Set
    End Property
    ''' <summary>
    ''' True only with at least seven characters and at least seven digits. "(555) 1234" has seven
    ''' digits and passes, and "555-123" fails. Separators are allowed but not counted.
    ''' </summary>
    Friend Function has_CallBack() As Boolean
        If String.IsNullOrEmpty(Phone_CallBack) Then Return False
        ' The length test counts separators too, so "12-3456" (seven characters, six digits) gets
        ' past this line but fails the digit count below.
        If Phone_CallBack.Length < 7 Then Return False
        Dim num_count As Integer = 0
        For Each x As Char In Phone_CallBack
            If Char.IsDigit(x) Then num_count += 1
        Next
        If num_count < 7 Then
            Return False
        Else
            Return True
        End If
    End Function
    Function Compile_3() As String
        Return "" & _
         Cus_Name & key_mid & _
         Phone_CallBack & key_mid & _
         Phone_CallID & key_mid & _
         Add_Cross & key_mid & _
         Address & key_mid & _
         Business & key_mid & _
         Call_ID & key_mid & _
         MeetAt & key_mid & _
         Car_Color & key_mid & _
         Car_Make & key_mid & _
         Car_Model & key_mid & _
         Car_Year.ToString & key_mid & _
         Dispatched_By & key_mid & _
         Dispatched_By_Length.ToString & key_mid & _
         Price_Info & key_mid & _
         Price_Quoted.ToString & key_mid & _
         Price_ADJ.ToString & key_mid & _
         Extra_Notes & key_mid & _
         Status & key_mid & _
         Task & key_mid & _
         Loc & key_mid & _
         LocCity & key_mid & _
         RCMem & key_mid & _
         RCName & key_mid & _
         RCPO & key_mid & _
         Referral & key_mid & _
         Discount.ToString & key_mid & _
         TC.ToString & key_mid & _
         OOA.ToString & key_mid & _
         HoliHaz.ToString & key_mid & _
         Tax.ToString & key_mid & _
         Tech_Direct & key_mid & _
         GOA_Amt.ToString & key_mid & _
         Cancelled.ToString & key_mid & _
         GPS_Lat.ToString & key_mid & _
         GPS_Lon.ToString & key_mid & _
         ETA_Given & key_mid & _
         ETA_Update & key_mid & _
         Mark_NO_Responce.ToString & key_mid & _
         Date_TS.get_SDT(Scheduled_Date) & key_mid & _
         Call_Loc_ID & key_mid & _
         Quote_Breakdown & key_mid & _
         Customer_ZipCode & key_mid & _
         Selected_Zone & key_mid & _
         ETA_Req_Count & key_mid & _
         Call_Type & key_mid & _
         Sleeper_Schedule_Active & key_mid & _
         Date_TS.get_SDT(Sleeper_Schedule_GMT) & key_mid & _
         Task_ID & key_mid & _
         National_Account.ToString & key_mid & _
         RCID.ToString & key_mid & _
         Sendout_Info & key_mid & _
         Call_ID_Tracker.ToString & key_mid & _
         Email_Address & key_mid & _
         Fax_URL & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.Arrived) & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.Dispatched) & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.Enroute) & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.JobAccepted) & key_mid & _
         Auth_Adj & key_mid & _
         Loc_State & key_mid & _
         Loc_Zipcode & key_mid & _
         Customer_Pager & key_mid & _
         Loc_ID & key_mid & _
         Call_UID.ToString & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.CompleteJob) & key_mid & _
         Date_TS.get_SDT(StatusDate.Arrived) & key_mid & _
         Date_TS.get_SDT(StatusDate.Dispatched) & key_mid & _
         Date_TS.get_SDT(StatusDate.Enroute) & key_mid & _
         Date_TS.get_SDT(StatusDate.JobAccepted) & key_mid & _
         Date_TS.get_SDT(StatusDate.CompleteJob) & key_mid & _
         Dispatched_Center & key_mid & _
         Sch_Details & key_mid & _
         Veh_Vin & key_mid & _
         Account__Vendor_ID & key_mid & _
         Account__Tracking_ID & key_mid & _
         Account__Extra & key_mid & _
        key_znd
    End Function

    Function Compile_4() As String
        Return "" & _
         Cus_Name & key_mid & _
         Phone_CallBack & key_mid & _
         Phone_CallID & key_mid & _
         Add_Cross & key_mid & _
         Address & key_mid & _
         Business & key_mid & _
         Call_ID & key_mid & _
         MeetAt & key_mid & _
         Car_Color & key_mid & _
         Car_Make & key_mid & _
         Car_Model & key_mid & _
         Car_Year.ToString & key_mid & _
         Dispatched_By & key_mid & _
         Dispatched_By_Length.ToString & key_mid & _
         Price_Info & key_mid & _
         Price_Quoted.ToString & key_mid & _
         Price_ADJ.ToString & key_mid & _
         Extra_Notes & key_mid & _
         Status & key_mid & _
         Task & key_mid & _
         Loc & key_mid & _
         LocCity & key_mid & _
         RCMem & key_mid & _
         RCName & key_mid & _
         RCPO & key_mid & _
         Referral & key_mid & _
         Discount.ToString & key_mid & _
         TC.ToString & key_mid & _
         OOA.ToString & key_mid & _
         HoliHaz.ToString & key_mid & _
         Tax.ToString & key_mid & _
         Tech_Direct & key_mid & _
         GOA_Amt.ToString & key_mid & _
         Cancelled.ToString & key_mid & _
         GPS_Lat.ToString & key_mid & _
         GPS_Lon.ToString & key_mid & _
         ETA_Given & key_mid & _
         ETA_Update & key_mid & _
         Mark_NO_Responce.ToString & key_mid & _
         Date_TS.get_SDT(Scheduled_Date) & key_mid & _
         Call_Loc_ID & key_mid & _
         Quote_Breakdown & key_mid & _
         Customer_ZipCode & key_mid & _
         Selected_Zone & key_mid & _
         ETA_Req_Count & key_mid & _
         Call_Type & key_mid & _
         Sleeper_Schedule_Active & key_mid & _
         Date_TS.get_SDT(Sleeper_Schedule_GMT) & key_mid & _
         Task_ID & key_mid & _
         National_Account.ToString & key_mid & _
         RCID.ToString & key_mid & _
         Sendout_Info & key_mid & _
         Call_ID_Tracker.ToString & key_mid & _
         Email_Address & key_mid & _
         Fax_URL & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.Arrived) & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.Dispatched) & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.Enroute) & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.JobAccepted) & key_mid & _
         Auth_Adj & key_mid & _
         Loc_State & key_mid & _
         Loc_Zipcode & key_mid & _
         Customer_Pager & key_mid & _
         Loc_ID & key_mid & _
         Call_UID.ToString & key_mid & _
         Date_TS.get_SDT(StatusGMTDate.CompleteJob) & key_mid & _
         Date_TS.get_SDT(StatusDate.Arrived) & key_mid & _
         Date_TS.get_SDT(StatusDate.Dispatched) & key_mid & _
         Date_TS.get_SDT(StatusDate.Enroute) & key_mid & _
         Date_TS.get_SDT(StatusDate.JobAccepted) & key_mid & _
         Date_TS.get_SDT(StatusDate.CompleteJob) & key_mid & _
         Dispatched_Center & key_mid & _
         Sch_Details & key_mid & _
         Tax_Area & key_mid & _
         Tax_Rate & key_mid & _
         Veh_Vin & key_mid & _
         Account__Vendor_ID & key_mid & _
         Account__Tracking_ID & key_mid & _
         Account__Extra & key_mid & _
         key_mid & _
         key_mid & _
         key_mid & _
         Live_IDs & key_mid & _
         Task_Notes & key_mid & _
         Close_Information & key_mid & _
         Parent_Call.ToString & key_mid & _
         Price_Added_Tax & key_mid & _
         key_mid & _
         Active_Flags & key_mid & _
         Job_Stage & key_mid & _
         key_mid & _
         key_mid & _
         key_mid & _
        Tags & key_mid & _
        key_znd
    End Function
    Sub DeCompile_3(ByRef sCallInfo As String)
        ' Only text before key_znd is parsed. sCallInfo is ByRef and is handed to Cut, so the
        ' caller's string can change. The reads depend on each Cut taking the next slot off
        ' tmpstr, so their order is the Compile_3 field order.
        Dim tmpstr As String = Cut(sCallInfo, key_znd)

        Cus_Name = Cut(tmpstr, key_mid)
        Phone_CallBack = Cut(tmpstr, key_mid)
        Phone_CallID = Cut(tmpstr, key_mid)
        Add_Cross = Cut(tmpstr, key_mid)
        Address = Cut(tmpstr, key_mid)
        Business = Cut(tmpstr, key_mid)
        Call_ID = sLong(Cut(tmpstr, key_mid))
        MeetAt = Cut(tmpstr, key_mid)
        Car_Color = Cut(tmpstr, key_mid)
        Car_Make = Cut(tmpstr, key_mid)
        Car_Model = Cut(tmpstr, key_mid)
        ' Val reads leading numeric text, so "2015" and "2015 model" both give 2015 and "abc"
        ' gives 0. The Double result is converted to Integer.
        Car_Year = Val(Cut(tmpstr, key_mid))
        Dispatched_By = Cut(tmpstr, key_mid)
        Dispatched_By_Length = sLong(Cut(tmpstr, key_mid))
        Price_Info = Cut(tmpstr, key_mid)
        Price_Quoted = sDouble(Cut(tmpstr, key_mid))
        Price_ADJ = sInt(Cut(tmpstr, key_mid))
        Extra_Notes = Cut(tmpstr, key_mid)
        Status = Val(Cut(tmpstr, key_mid))
        Task = Cut(tmpstr, key_mid)
        Loc = Cut(tmpstr, key_mid)
        LocCity = Cut(tmpstr, key_mid)
        RCMem = Cut(tmpstr, key_mid)
        RCName = Cut(tmpstr, key_mid)
        RCPO = Cut(tmpstr, key_mid)
        Referral = Cut(tmpstr, key_mid)
        Discount = _sByte(Cut(tmpstr, key_mid))
        TC = _sByte(Cut(tmpstr, key_mid))
        OOA = sDecimal(Cut(tmpstr, key_mid))
        HoliHaz = sDecimal(Cut(tmpstr, key_mid))
        Tax = sDouble(Cut(tmpstr, key_mid))
        ' The record has no slot for Tech_Displayed_ID, so this property assignment is the only
        ' way it gets a value during decoding.
        Tech_Direct = Cut(tmpstr, key_mid)
        GOA_Amt = sDouble(Cut(tmpstr, key_mid))
        Cancelled = sBool(Cut(tmpstr, key_mid))
        GPS_Lat = sDecimal(Cut(tmpstr, key_mid))
        GPS_Lon = sDecimal(Cut(tmpstr, key_mid))
        ETA_Given = Cut(tmpstr, key_mid)
        ETA_Update = Cut(tmpstr, key_mid)
        Mark_NO_Responce = sBool(Cut(tmpstr, key_mid))
        Scheduled_Date = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        ' An unset Date has year 1, so a slot that parses to it, or to any year before 1900, is
        ' replaced by the current local time.
        If Scheduled_Date.Year < 1900 Then Scheduled_Date = Now
        Call_Loc_ID = Cut(tmpstr, key_mid)
        ' Quote_Breakdown is Price_Info under another name. Its slot is read after the Price_Info
        ' slot, so this value replaces the one read earlier. Compile_3 writes the same text into
        ' both slots.
        Quote_Breakdown = Cut(tmpstr, key_mid)
        Customer_ZipCode = Cut(tmpstr, key_mid)
        Selected_Zone = Cut(tmpstr, key_mid)
        ETA_Req_Count = sInt(Cut(tmpstr, key_mid))
        Call_Type = Cut(tmpstr, key_mid)
        Sleeper_Schedule_Active = sBool(Cut(tmpstr, key_mid))
        Sleeper_Schedule_GMT = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        If Sleeper_Schedule_GMT.Year < 1900 Then Sleeper_Schedule_GMT = Now
        Task_ID = Cut(tmpstr, key_mid)
        National_Account = sBool(Cut(tmpstr, key_mid))
        RCID = Gen.sLong(Cut(tmpstr, key_mid))
        Sendout_Info = Cut(tmpstr, key_mid)
        Call_ID_Tracker = sLong(Cut(tmpstr, key_mid))
        Email_Address = Cut(tmpstr, key_mid)
        Fax_URL = Cut(tmpstr, key_mid)
        StatusGMTDate.Arrived = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        StatusGMTDate.Dispatched = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        StatusGMTDate.Enroute = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        StatusGMTDate.JobAccepted = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        ' Clamped before the StatusDate reads below, which pass these values through ToLocalTime
        ' to set_SDT. CompleteJob gets no clamp in this format.
        If StatusGMTDate.Arrived.Year < 1900 Then StatusGMTDate.Arrived = Now
        If StatusGMTDate.Dispatched.Year < 1900 Then StatusGMTDate.Dispatched = Now
        If StatusGMTDate.Enroute.Year < 1900 Then StatusGMTDate.Enroute = Now
        If StatusGMTDate.JobAccepted.Year < 1900 Then StatusGMTDate.JobAccepted = Now
        Auth_Adj = Cut(tmpstr, key_mid)
        Loc_State = Cut(tmpstr, key_mid)
        Loc_Zipcode = Cut(tmpstr, key_mid)
        Customer_Pager = Cut(tmpstr, key_mid)
        Loc_ID = sLong(Cut(tmpstr, key_mid))
        Call_UID = sGuid(Cut(tmpstr, key_mid))
        ' Read here, ahead of the local CompleteJob slot, because that later read passes this
        ' value through ToLocalTime.
        StatusGMTDate.CompleteJob = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        ' Each local status time comes from its own slot, and the matching GMT time converted to
        ' local is passed as the second argument, so the GMT reads above must run first.
        StatusDate.Arrived = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.Arrived.ToLocalTime)
        StatusDate.Dispatched = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.Dispatched.ToLocalTime)
        StatusDate.Enroute = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.Enroute.ToLocalTime)
        StatusDate.JobAccepted = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.JobAccepted.ToLocalTime)
        StatusDate.CompleteJob = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.CompleteJob.ToLocalTime)
        Dispatched_Center = Cut(tmpstr, key_mid)
        Sch_Details = Cut(tmpstr, key_mid)
        ' With a record from Compile_4, this slot holds Tax_Area, because Compile_4 inserts
        ' Tax_Area and Tax_Rate after Sch_Details. Every field from here on would then be shifted
        ' by two slots.
        Veh_Vin = Cut(tmpstr, key_mid)
        Account__Vendor_ID = Cut(tmpstr, key_mid)
        Account__Tracking_ID = Cut(tmpstr, key_mid)
        Account__Extra = Cut(tmpstr, key_mid)
    End Sub
    Sub DeCompile_4(ByRef sCallInfo As String)
        Dim tmpstr As String = Cut(sCallInfo, key_znd)

        Cus_Name = Cut(tmpstr, key_mid)
        Phone_CallBack = Cut(tmpstr, key_mid)
        Phone_CallID = Cut(tmpstr, key_mid)
        Add_Cross = Cut(tmpstr, key_mid)
        Address = Cut(tmpstr, key_mid)
        Business = Cut(tmpstr, key_mid)
        Call_ID = sLong(Cut(tmpstr, key_mid))
        MeetAt = Cut(tmpstr, key_mid)
        Car_Color = Cut(tmpstr, key_mid)
        Car_Make = Cut(tmpstr, key_mid)
        Car_Model = Cut(tmpstr, key_mid)
        Car_Year = sInt(Cut(tmpstr, key_mid))
        Dispatched_By = Cut(tmpstr, key_mid)
        Dispatched_By_Length = sLong(Cut(tmpstr, key_mid))
        Price_Info = Cut(tmpstr, key_mid)
        Price_Quoted = sDouble(Cut(tmpstr, key_mid))
        Price_ADJ = sInt(Cut(tmpstr, key_mid))
        Extra_Notes = Cut(tmpstr, key_mid)
        ' The slot is parsed with _sByte and then converted to the Call_Status type.
        Status = _sByte(Cut(tmpstr, key_mid))
        Task = Cut(tmpstr, key_mid)
        Loc = Cut(tmpstr, key_mid)
        LocCity = Cut(tmpstr, key_mid)
        RCMem = Cut(tmpstr, key_mid)
        RCName = Cut(tmpstr, key_mid)
        RCPO = Cut(tmpstr, key_mid)
        Referral = Cut(tmpstr, key_mid)
        Discount = _sByte(Cut(tmpstr, key_mid))
        TC = _sByte(Cut(tmpstr, key_mid))
        OOA = sDecimal(Cut(tmpstr, key_mid))
        HoliHaz = sDecimal(Cut(tmpstr, key_mid))
        Tax = sDouble(Cut(tmpstr, key_mid))
        Tech_Direct = Cut(tmpstr, key_mid)
        GOA_Amt = sDouble(Cut(tmpstr, key_mid))
        Cancelled = sBool(Cut(tmpstr, key_mid))
        ' sDouble's result is converted to the Decimal field.
        GPS_Lat = sDouble(Cut(tmpstr, key_mid))
        GPS_Lon = sDouble(Cut(tmpstr, key_mid))
        ETA_Given = Cut(tmpstr, key_mid)
        ETA_Update = Cut(tmpstr, key_mid)
        Mark_NO_Responce = sBool(Cut(tmpstr, key_mid))
        Scheduled_Date = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        ' This format uses 1/1/1980 as the no-date value, not Now.
        If Scheduled_Date.Year < 1900 Then Scheduled_Date = #1/1/1980#
        ' Consumes the slot Compile_4 fills with Call_Loc_ID. The value is not kept, but this Cut
        ' must stay so every later field lands in its own slot.
        Cut(tmpstr, key_mid)
        ' Overwrites the Price_Info read earlier, since Quote_Breakdown stores into Price_Info.
        Quote_Breakdown = Cut(tmpstr, key_mid)
        Customer_ZipCode = Cut(tmpstr, key_mid)
        Selected_Zone = Cut(tmpstr, key_mid)
        ETA_Req_Count = sInt(Cut(tmpstr, key_mid))
        Call_Type = Cut(tmpstr, key_mid)
        Sleeper_Schedule_Active = sBool(Cut(tmpstr, key_mid))
        Sleeper_Schedule_GMT = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        If Sleeper_Schedule_GMT.Year < 1900 Then Sleeper_Schedule_GMT = #1/1/1980#
        Task_ID = Cut(tmpstr, key_mid)
        National_Account = sBool(Cut(tmpstr, key_mid))
        RCID = sLong(Cut(tmpstr, key_mid))
        Sendout_Info = Cut(tmpstr, key_mid)
        ' Consumes the Call_ID_Tracker slot. The parsed number is dropped, and the read keeps the
        ' remaining fields aligned.
        sLong(Cut(tmpstr, key_mid))
        Email_Address = Cut(tmpstr, key_mid)
        Fax_URL = Cut(tmpstr, key_mid)
        StatusGMTDate.Arrived = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        StatusGMTDate.Dispatched = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        StatusGMTDate.Enroute = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        StatusGMTDate.JobAccepted = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        Auth_Adj = Cut(tmpstr, key_mid)
        Loc_State = Cut(tmpstr, key_mid)
        Loc_Zipcode = Cut(tmpstr, key_mid)
        Customer_Pager = Cut(tmpstr, key_mid)
        Loc_ID = sLong(Cut(tmpstr, key_mid))
        Call_UID = sGuid(Cut(tmpstr, key_mid))
        ' Must stay before the StatusDate reads, because the local CompleteJob read below uses
        ' this value.
        StatusGMTDate.CompleteJob = Date_TS.set_SDT(Cut(tmpstr, key_mid))
        StatusDate.Arrived = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.Arrived.ToLocalTime)
        StatusDate.Dispatched = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.Dispatched.ToLocalTime)
        StatusDate.Enroute = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.Enroute.ToLocalTime)
        StatusDate.JobAccepted = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.JobAccepted.ToLocalTime)
        StatusDate.CompleteJob = Date_TS.set_SDT(Cut(tmpstr, key_mid), StatusGMTDate.CompleteJob.ToLocalTime)
        Dispatched_Center = Cut(tmpstr, key_mid)
        Sch_Details = Cut(tmpstr, key_mid)
        ' Tax_Area and Tax_Rate occupy the two slots that Compile_3 does not have.
        Tax_Area = Cut(tmpstr, key_mid)
        Tax_Rate = Cut(tmpstr, key_mid)
        Veh_Vin = Cut(tmpstr, key_mid)
        Account__Vendor_ID = Cut(tmpstr, key_mid)
        Account__Tracking_ID = Cut(tmpstr, key_mid)
        Account__Extra = Cut(tmpstr, key_mid)
        ' Three empty slots that Compile_4 writes after Account__Extra.
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        Live_IDs = Cut(tmpstr, key_mid)
        Task_Notes = Cut(tmpstr, key_mid)
        Close_Information = Cut(tmpstr, key_mid)
        ' Parent_Call is written with Guid.ToString and parsed back with sGuid.
        Parent_Call = sGuid(Cut(tmpstr, key_mid))
        Price_Added_Tax = sDecimal(Cut(tmpstr, key_mid))
        ' Empty slot after Price_Added_Tax.
        Cut(tmpstr, key_mid)
        Active_Flags = Cut(tmpstr, key_mid)
        Job_Stage = sInt(Cut(tmpstr, key_mid))
        ' Three empty slots after Job_Stage. Tags is the last field.
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        ' Tags is the last value before the trailing key_mid, which this Cut stops at.
        Tags = Cut(tmpstr, key_mid)

        ' These year checks run after the StatusDate reads above. Those reads passed ToLocalTime
        ' of the GMT values to set_SDT before they were clamped here, so moving this block changes
        ' what they received.
        If StatusGMTDate.Arrived.Year < 1900 Then StatusGMTDate.Arrived = #1/1/1980#
        If StatusGMTDate.Dispatched.Year < 1900 Then StatusGMTDate.Dispatched = #1/1/1980#
        If StatusGMTDate.Enroute.Year < 1900 Then StatusGMTDate.Enroute = #1/1/1980#
        If StatusGMTDate.JobAccepted.Year < 1900 Then StatusGMTDate.JobAccepted = #1/1/1980#
        If StatusGMTDate.CompleteJob.Year < 1900 Then StatusGMTDate.CompleteJob = #1/1/1980#
        If StatusDate.Arrived.Year < 1900 Then StatusDate.Arrived = #1/1/1980#
        If StatusDate.Dispatched.Year < 1900 Then StatusDate.Dispatched = #1/1/1980#
        If StatusDate.Enroute.Year < 1900 Then StatusDate.Enroute = #1/1/1980#
        If StatusDate.JobAccepted.Year < 1900 Then StatusDate.JobAccepted = #1/1/1980#
        If StatusDate.CompleteJob.Year < 1900 Then StatusDate.CompleteJob = #1/1/1980#
        ' Reminder_5Min is not part of the record, so this only clamps whatever the structure
        ' already held.
        If Reminder_5Min.Year < 1900 Then Reminder_5Min = #1/1/1980#
    End Sub

    'ONLY USED IN OLD FILE FORMAT
    Sub DeCompile_2(ByRef sCallInfo As String)
        ' Reads the oldest layout, which ends after Customer_Pager. Fields after that are never
        ' assigned here and keep their prior values.
        Dim tmpstr As String = Cut(sCallInfo, key_znd)

        ' The first slot of this layout is skipped.
        Cut(tmpstr, key_mid)
        ' Starts from the second slot. Everything up to Referral then matches the Compile_3 order.
        Cus_Name = Cut(tmpstr, key_mid)
        Phone_CallBack = Cut(tmpstr, key_mid)
        Phone_CallID = Cut(tmpstr, key_mid)
        Add_Cross = Cut(tmpstr, key_mid)
        Address = Cut(tmpstr, key_mid)
        Business = Cut(tmpstr, key_mid)
        ' Slots are assigned by implicit conversion. Text that does not convert to the field type,
        ' such as a non-numeric Call_ID, throws InvalidCastException and ends the read.
        Call_ID = Cut(tmpstr, key_mid)
        MeetAt = Cut(tmpstr, key_mid)
        Car_Color = Cut(tmpstr, key_mid)
        Car_Make = Cut(tmpstr, key_mid)
        Car_Model = Cut(tmpstr, key_mid)
        ' Val tolerates trailing text here, unlike the implicit conversions on nearby slots.
        Car_Year = Val(Cut(tmpstr, key_mid))
        Dispatched_By = Cut(tmpstr, key_mid)
        Dispatched_By_Length = Cut(tmpstr, key_mid)
        Price_Info = Cut(tmpstr, key_mid)
        Price_Quoted = Cut(tmpstr, key_mid)
        Price_ADJ = Cut(tmpstr, key_mid)
        Extra_Notes = Cut(tmpstr, key_mid)
        ' Val returns a Double, which is converted to Call_Status.
        Status = Val(Cut(tmpstr, key_mid))
        Task = Cut(tmpstr, key_mid)
        Loc = Cut(tmpstr, key_mid)
        LocCity = Cut(tmpstr, key_mid)
        RCMem = Cut(tmpstr, key_mid)
        RCName = Cut(tmpstr, key_mid)
        RCPO = Cut(tmpstr, key_mid)
        Referral = Cut(tmpstr, key_mid)
        ' Five slots between Referral and Discount are skipped in this layout.
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        Cut(tmpstr, key_mid)
        ' This slot follows the five skipped slots and is treated as Discount, so alignment
        ' depends on exactly five Cuts above.
        Discount = Cut(tmpstr, key_mid)
        TC = Cut(tmpstr, key_mid)
        OOA = Cut(tmpstr, key_mid)
        HoliHaz = Cut(tmpstr, key_mid)
        Tax = Cut(tmpstr, key_mid)
        ' Same side effect as in the other readers: Tech_Displayed_ID is recomputed from
        ' Personnel_OLD_LIST.
        Tech_Direct = Cut(tmpstr, key_mid)
        GOA_Amt = Cut(tmpstr, key_mid)
        ' Implicit String-to-Boolean conversion accepts text such as "True" or "False". Other text
        ' throws.
        Cancelled = Cut(tmpstr, key_mid)
        GPS_Lat = Cut(tmpstr, key_mid)
        GPS_Lon = Cut(tmpstr, key_mid)
        ETA_Given = Cut(tmpstr, key_mid)
        ETA_Update = Cut(tmpstr, key_mid)
        Mark_NO_Responce = Cut(tmpstr, key_mid)
        ' Dates in this layout are parsed with fDate rather than Date_TS.set_SDT, and no year
        ' clamp follows.
        Scheduled_Date = fDate(Cut(tmpstr, key_mid))
        Call_Loc_ID = Cut(tmpstr, key_mid)
        Quote_Breakdown = Cut(tmpstr, key_mid)
        Customer_ZipCode = Cut(tmpstr, key_mid)
        Selected_Zone = Cut(tmpstr, key_mid)
        ETA_Req_Count = Cut(tmpstr, key_mid)
        Call_Type = Cut(tmpstr, key_mid)
        Sleeper_Schedule_Active = Cut(tmpstr, key_mid)
        Dim TMP As String = Cut(tmpstr, key_mid)
        Sleeper_Schedule_GMT = fDate(TMP)
        Task_ID = Cut(tmpstr, key_mid)
        ' From here on, named converters (sBool, Gen.sLong, sLong) are used instead of implicit
        ' assignment.
        National_Account = sBool(Cut(tmpstr, key_mid))
        RCID = Gen.sLong(Cut(tmpstr, key_mid))
        Sendout_Info = Cut(tmpstr, key_mid)
        Call_ID_Tracker = sLong(Cut(tmpstr, key_mid))
        Email_Address = Cut(tmpstr, key_mid)
        Fax_URL = Cut(tmpstr, key_mid)
        StatusGMTDate.Arrived = fDate(Cut(tmpstr, key_mid))
        StatusGMTDate.Dispatched = fDate(Cut(tmpstr, key_mid))
        StatusGMTDate.Enroute = fDate(Cut(tmpstr, key_mid))
        StatusGMTDate.JobAccepted = fDate(Cut(tmpstr, key_mid))
        Auth_Adj = Cut(tmpstr, key_mid)
        Loc_State = Cut(tmpstr, key_mid)
        Loc_Zipcode = Cut(tmpstr, key_mid)
        ' The last slot read. Call_UID, the CompleteJob times, the local StatusDate times and
        ' later fields keep whatever the structure already held.
        Customer_Pager = Cut(tmpstr, key_mid)
    End Sub

    ''' <summary>
    ''' Fills the call from a job JSON object. Notes are prepended to Extra_Notes, so the last note
    ''' added appears first. Extra_Notes is not cleared, so earlier text stays at the end. Unknown
    ''' service names leave Task unchanged and go into the notes instead.
    ''' </summary>
    Friend Sub Import_Swoop(ByVal j As PRIRELOR.JSUN.jsun)
        Dim Elm As PRIRELOR.JSUN.jsun
        ' Clears fields that this feed never supplies, so values from an earlier use of the
        ' structure do not survive. Tax_Area and Tax_Rate are among them.
        Me.Sleeper_Schedule_Active = False
        Me.Tax_Area = "" : Me.Tax_Rate = ""
        Me.Account__Vendor_ID = ""
        ' The feed's "id" value is stored as the tracking ID. RCPO below comes from "swcid".
        Me.Account__Tracking_ID = j.Search__Return_Value("id")
        Me.Account__Extra = ""
        Me.Task_Notes = ""
        Me.Call_Loc_ID = ""

        Dim ssub As PRIRELOR.JSUN.jsun = j.Search("service")
        Me.RCPO = j.Search__Return_Value("swcid")

        ' ssub is the "service" object. Its "name" chooses Task, and its "symptom" and "node"
        ' entries become notes.
        Dim stype As String = ssub.Search__Return_Value("name")
        ' Matching ignores case through ToUpper. Several feed names map to one Task code.
        Select Case stype.ToUpper
            Case "FUEL DELIVERY", "FUEL" : Me.Task = "Gas"
            Case "JUMP START" : Me.Task = "JS"
            Case "TOW" : Me.Task = "Tow"
            Case "TIRE" : Me.Task = "Tire"
            Case "TIRE CHANGE" : Me.Task = "Tire"
            Case "TIRE SERVICE" : Me.Task = "Tire"
            Case "BATTERY SERVICE" : Me.Task = "Bat"
            Case "BATTERY ASSIST" : Me.Task = "Bat"
            Case "BATTERY JUMP" : Me.Task = "JS"
            Case "FLAT TIRE" : Me.Task = "Tire"
            Case "LOCK-OUT" : Me.Task = "CDU"
            Case "DOOR UNLOCK" : Me.Task = "CDU"
            Case "CDU" : Me.Task = "CDU"
            ' For example, a name of "Winch" leaves Task as it was and prepends "Task: Winch " to
            ' Extra_Notes.
            Case Else : Me.Extra_Notes = "Task: " & stype & " " & Me.Extra_Notes
        End Select

        stype = ssub.Search__Return_Value("symptom")
        If Not String.IsNullOrEmpty(stype) Then
            Me.Extra_Notes = "TaskNote: " & stype & " " & Me.Extra_Notes
        End If
        ' Each node adds a "Q: question: answer " note only when both parts are non-empty. Because
        ' every note is prepended, the last node ends up first.
        Dim alist As List(Of PRIRELOR.JSUN.jsun) = ssub.Search__Return_List("node")
        For Each alistitem In alist
            stype = alistitem.Search__Return_Value("question")
            Dim asecond As String = alistitem.Search__Return_Value("answer")
            ' Or evaluates both IsNullOrEmpty calls. The result is the same as with OrElse because
            ' neither call has side effects.
            If Not (String.IsNullOrEmpty(stype) Or String.IsNullOrEmpty(asecond)) Then
                Me.Extra_Notes = "Q: " & stype & ": " & asecond & " " & Me.Extra_Notes
            End If
        Next

        'VEHICLE INFO
        Elm = j.Search("vehicle")
        Me.Car_Make = Elm.Search__Return_Value("make")
        Me.Car_Model = Elm.Search__Return_Value("model")
        ' Appending "" turns a Nothing value into an empty string before sInt parses it.
        Me.Car_Year = sInt(Elm.Search__Return_Value("year") & "")
        Me.Car_Color = Elm.Search__Return_Value("color")
        stype = Elm.Search__Return_Value("license")
        ' The literal "null", in any case, is ignored.
        If Not String.IsNullOrEmpty(stype) AndAlso stype.ToUpper <> "NULL" Then _
            Me.Extra_Notes = "plate: " & stype & " " & Me.Extra_Notes
        stype = Elm.Search__Return_Value("odometer")
        If Not String.IsNullOrEmpty(stype) AndAlso stype.ToUpper <> "NULL" Then _
            Me.Extra_Notes = "odom: " & stype & " " & Me.Extra_Notes
        ' The VIN is stored as given, without the "null" check applied to the license and odometer
        ' values.
        Me.Veh_Vin = Elm.Search__Return_Value("vin")

        Dim EPC As PRIRELOR.JSUN.jsun = j.Search("pickupContact")
        ' pickupContact comes first, and the customer section fills only what is still empty after
        ' the "null" check.
        Me.Cus_Name = EPC.Search__Return_Value("name")
        Me.Phone_CallBack = EPC.Search__Return_Value("phone")
        ' The literal text "null" counts as empty, so the customer section can supply the value.
        If Me.Cus_Name = "null" Then Me.Cus_Name = ""
        If Me.Phone_CallBack = "null" Then Me.Phone_CallBack = ""

        Dim EC As PRIRELOR.JSUN.jsun = j.Search("customer")
        If String.IsNullOrEmpty(Me.Cus_Name) Then Me.Cus_Name = EC.Search__Return_Value("name")
        If String.IsNullOrEmpty(Me.Phone_CallBack) Then Me.Phone_CallBack = EC.Search__Return_Value("phone")

        Dim ESL As PRIRELOR.JSUN.jsun = j.Search("serviceLocation")
        Me.Address = ESL.Search__Return_Value("street")
        Me.LocCity = ESL.Search__Return_Value("city")
        Me.Loc_State = ESL.Search__Return_Value("state")
        Me.Customer_ZipCode = ESL.Search__Return_Value("postalCode")
        Me.GPS_Lat = sDecimal(ESL.Search__Return_Value("lat"))
        Me.GPS_Lon = sDecimal(ESL.Search__Return_Value("lng"))
        ' Here locationType goes into Business, whereas Import_Sybevia_Array puts its locationType
        ' into MeetAt.
        Me.Business = ESL.Search__Return_Value("locationType")
        ' Strips a leading +1 from a 12-character number, e.g. "+15551234567" becomes
        ' "5551234567". Other lengths keep the prefix.
        If Me.Phone_CallBack.Length = 12 AndAlso Me.Phone_CallBack.Substring(0, 2) = "+1" Then
            Me.Phone_CallBack = Me.Phone_CallBack.Substring(2).Trim
        End If
    End Sub
    ''' <summary>
    ''' Reads only the first element of "results". Job_ID is ByRef and receives
    ''' dispatchRequestNumber. JavaScriptSerializer turns JSON objects into dictionaries, so these
    ''' loops walk key/value pairs late-bound.
    ''' </summary>
    Sub Import_Sybevia_Array(ByRef jsonstring As String, ByRef Job_ID As String)
        Me.RCName = "Sybevia"
        Me.Add_Cross = ""
        Me.Scheduled_Date = #1/1/1980#
        Me.Sleeper_Schedule_GMT = #1/1/1980#

        Dim jss As New System.Web.Script.Serialization.JavaScriptSerializer()
        ' Deserialize(Of Object) yields nested dictionaries and arrays, and everything below walks
        ' them through late binding.
        Dim dobj = jss.Deserialize(Of Object)(jsonstring)
        Dim fuelType As String = ""
        Dim vehicleType As String = ""
        ' Only the top-level "results" key is processed. Other top-level keys are ignored, except
        ' for "VehicleInfo", which the Fuel branch reads directly.
        For Each x In dobj
            If x.Key = "results" Then
                For Each y In x.Value(0)
                    Dim tmp = y.Key
                    If tmp = "dispatchRequestNumber" Then
                        ' This is the only value returned through the ByRef Job_ID. If the key is
                        ' absent, Job_ID keeps the caller's value.
                        Job_ID = y.Value
                    ElseIf tmp = "comments" Then
                        ' Any error in the comment list is caught and ignored, which skips the
                        ' rest of the comments but not the other keys.
                        Try
                            For Each x1 In y.Value
                                For Each x2 In x1
                                    If x2.Key = "commentText" Then
                                        ' Each comment text is prepended with a leading space, so
                                        ' the last comment in the list ends up first.
                                        Me.Extra_Notes = " Disp:" & x2.Value & " " & Me.Extra_Notes
                                    ElseIf x2.Key = "commentCode" OrElse x2.Key = "displayText" OrElse x2.Key = "id" Then

                                    End If
                                Next
                            Next
                        Catch ex As Exception

                        End Try
                    ElseIf tmp = "serviceType" Then
                        Dim stype = y.Value
                        If stype = "Fuel Delivery" Then
                            Me.Task = "Gas"
                        ElseIf stype = "Fuel" Then
                            Me.Task = "Gas"
                            ' Unlike the other notes, the FuelType from the top-level
                            ' "VehicleInfo" object is appended to the end of Extra_Notes, not
                            ' prepended.
                            If dobj.ContainsKey("VehicleInfo") AndAlso dobj("VehicleInfo").ContainsKey("FuelType") AndAlso Not String.IsNullOrEmpty(dobj("VehicleInfo")("FuelType") & "") Then Me.Extra_Notes &= " Fuel: " & dobj("VehicleInfo")("FuelType")
                        ElseIf stype = "Jump Start" Then
                            Me.Task = "JS"
                        ElseIf stype = "Tow" Then
                            Me.Task = "Tow"
                        ElseIf stype = "Tire" Then
                            Me.Task = "Tire"
                        ElseIf stype = "Flat Tire" Then
                            Me.Task = "Tire"
                        ElseIf stype = "Lock-out" Then
                            Me.Task = "CDU"
                        ElseIf stype = "Door Unlock" Then
                            Me.Task = "CDU"
                        Else
                            ' An unknown service type leaves Task unchanged and is recorded as a
                            ' "Task: " note, as in Import_Swoop.
                            Me.Extra_Notes = "Task: " & y.Value & " " & Me.Extra_Notes
                        End If
                    ElseIf tmp = "coverage" Then
                        Dim tmp2 As String = y.Value & ""
                        ' Uses the Task set so far. If serviceType is read after coverage, the
                        ' note carries the earlier or empty Task.
                        If tmp2.Contains("Customer covered on the service specified on this dispatch.") Then _
                            Me.Extra_Notes = "Covered: for " & Me.Task & " " & Me.Extra_Notes
                    ElseIf tmp = "poNumber" Then
                        ' The PO number replaces RCPO outright. It is not added to the notes.
                        Me.RCPO = y.Value
                    ElseIf tmp = "problem" Then
                        Me.Extra_Notes = "Problem: " & y.Value & " " & Me.Extra_Notes
                    ElseIf tmp = "vehicle" Then
                        ' The vehicle object is walked key by key. Plate and VIN become notes,
                        ' while VehicleType and fuelType are held in locals for the checks after
                        ' the loop.
                        For Each x1 In y.Value
                            Dim tmp2 = x1.Key
                            If tmp2 = "year" Then
                                Me.Car_Year = sInt(x1.Value & "")
                            ElseIf tmp2 = "make" Then
                                Me.Car_Make = x1.Value
                            ElseIf tmp2 = "model" Then
                                Me.Car_Model = x1.Value
                            ElseIf tmp2 = "color" Then
                                Me.Car_Color = x1.Value
                            ElseIf tmp2 = "VehicleType" Then
                                vehicleType = x1.Value & ""
                            ElseIf tmp2 = "plate" Then
                                If Not String.IsNullOrEmpty(x1.Value) Then Me.Extra_Notes = "Plate: " & x1.Value & " " & Me.Extra_Notes
                            ElseIf tmp2 = "fuelType" Then
                                If Not String.IsNullOrEmpty(x1.Value) Then fuelType = x1.Value
                            ElseIf tmp2 = "vin" AndAlso Not String.IsNullOrEmpty(x1.Value) Then
                                Me.Veh_Vin = x1.Value : Me.Extra_Notes = "Vin: " & x1.Value & " " & Me.Extra_Notes
                            End If
                        Next
                    ElseIf tmp = "disablementLocation" Then
                        For Each x1 In y.Value
                            Dim tmp2 = x1.Key
                            If tmp2 = "contactInfo" Then
                                'CONTACT INFO
                                For Each x2 In x1.Value
                                    Dim tmp3 As Object = x2.Key
                                    ' callbackNumber fills Phone_CallBack and phone fills
                                    ' Phone_CallID. Import_Swoop maps its "phone" to
                                    ' Phone_CallBack instead.
                                    If tmp3 = "callbackNumber" Then
                                        Me.Phone_CallBack = x2.Value
                                    ElseIf tmp3 = "phone" Then
                                        Me.Phone_CallID = x2.Value
                                    ElseIf tmp3 = "name" Then
                                        Me.Cus_Name = x2.Value
                                    End If
                                Next
                            ElseIf tmp2 = "isDriverWithVehicle" Then
                                ' The note is added only when the value is present and converts to
                                ' False. A missing value adds nothing.
                                If Not String.IsNullOrEmpty(x1.Value) AndAlso Not CBool(x1.Value) Then
                                    Me.Extra_Notes = "Driver not with vehicle " & Me.Extra_Notes
                                End If
                            ElseIf tmp2 = "address1" Then
                                Me.Address = x1.Value & ""
                            ElseIf tmp2 = "address2" Then
                                ' Appends address2 to whatever address1 set, then trims. If
                                ' address2 is read first, address1 overwrites it.
                                Me.Address = (Me.Address & " " & x1.Value).Trim
                            ElseIf tmp2 = "crossStreet" Then
                                Me.Add_Cross = x1.Value & ""
                            ElseIf tmp2 = "landmark" Then
                                If Not String.IsNullOrEmpty(x1.Value) Then Me.Extra_Notes = "Landmark: " & x1.Value & Me.Extra_Notes
                            ElseIf tmp2 = "locationType" Then
                                ' locationType fills MeetAt here.
                                Me.MeetAt = x1.Value & ""
                            ElseIf tmp2 = "city" Then
                                Me.LocCity = x1.Value & ""
                            ElseIf tmp2 = "state" Then
                                Me.Loc_State = x1.Value & ""
                            ElseIf tmp2 = "postalCode" Then
                                Me.Customer_ZipCode = x1.Value & ""
                            ElseIf tmp2 = "lat" Then
                                ' The coordinates go through & "" so a Nothing value reaches
                                ' sDecimal as an empty string.
                                Me.GPS_Lat = sDecimal(x1.Value & "")
                            ElseIf tmp2 = "lng" Then
                                Me.GPS_Lon = sDecimal(x1.Value & "")
                            End If
                        Next
                    ElseIf tmp = "towDestination" Then

                    End If
                Next
            End If

        Next

        'fuel type branch
        If Not String.IsNullOrEmpty(fuelType) Then
            ' This runs after the loop because fuelType and Task come from different keys and
            ' either may be read first. The note is added only when no Task was set or Task is
            ' Gas.
            If String.IsNullOrEmpty(Me.Task) OrElse Me.Task = "Gas" Then
                Me.Extra_Notes = "fuelType: " & fuelType & " " & Me.Extra_Notes
            End If
        End If
        ' Adds the vehicle type for jump-start and tire jobs even when it is empty, which gives
        ' "Veh:  ". This runs last, so the note sits at the front of Extra_Notes.
        If Me.Task = "JS" Or Me.Task = "Tire" Then _
            Me.Extra_Notes = "Veh: " & vehicleType & " " & Me.Extra_Notes

    End Sub
    Friend Function isLanneRo() As Boolean
        ' Exact, case-sensitive comparison on RCName.
        Return (RCName = "LanneRo")
    End Function

    ''' <summary>
    ''' If framed IDs start and end with '*', appending makes '**' at the join and the Replace
    ''' leaves one, e.g. '*3*' plus '*5*' gives '*3*5*'. The Contains check still finds each frame.
    ''' A Nothing Tags becomes an empty string first.
    ''' </summary>
    Friend Sub Add_Tag(ByVal tag As Calls.Tag__Detail)
        If IsNothing(Tags) Then Tags = ""
        If Not Me.Tags.Contains(tag.getTag_ID_Framed) Then
            Tags &= tag.getTag_ID_Framed
            Me.Tags = Me.Tags.Replace("**", "*")
        End If
    End Sub
    ''' <summary>
    ''' Tags must not be Nothing here. In this structure, only Add_Tag replaces Nothing with an
    ''' empty string.
    ''' </summary>
    Friend Sub Remove_Tag(ByVal tag As Calls.Tag__Detail)
        If Me.Tags.Contains(tag.getTag_ID_Framed) Then
            ' Replacing the frame with a single '*' keeps the delimiter shared with its
            ' neighbours, e.g. removing '*5*' from '*3*5*7*' gives '*3*7*'.
            Me.Tags = Me.Tags.Replace(tag.getTag_ID_Framed, "*")
            Me.Tags = Me.Tags.Replace("**", "*")
        End If
    End Sub
End Structure
