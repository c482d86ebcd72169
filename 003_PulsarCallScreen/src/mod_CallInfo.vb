Module mod_CallInfo
    ''' <summary>
    ''' The explicit values are what Tech_Actions__Get_Type matches on, so keep existing numbers
    ''' fixed and add new members with unused ones; the gaps (8-9, 27-30, 38-50 and so on) separate
    ''' the groups below.
    ''' </summary>
    Enum Tech_Actions
        ''' <summary>
        ''' Values 1-7 are the actions whose messages say they were done by email.
        ''' </summary>
        Accept = 1
        Accept_Enroute = 2
        Enroute = 3
        Onsite = 4
        Completed = 5
        Removed = 6
        Released = 7
        Dispatched = 10
        Messages = 20
        Notes = 21
        ETA_Request = 22
        Marked_Cancelled = 23
        Resent = 24
        Changed_Call = 25 'Tech Changed Call
        ETA_Updates = 26

        ''' <summary>
        ''' The D_ values are actions set by the person in sPer on behalf of the tech in sTech; only
        ''' Directed, D_Enroute, D_Onsite and D_Scheduled have a case in Tech_Actions__Get_Type.
        ''' </summary>
        Directed = 31
        D_Accept_Enroute = 32
        D_Enroute = 33
        D_Onsite = 34
        D_Completed = 35
        D_Scheduled = 36
        D_Call_Required = 37

        ''' <summary>
        ''' Values 51-60 are server actions; their messages name the system rather than sPer, and 53
        ''' and 55 have no case in Tech_Actions__Get_Type.
        ''' </summary>
        Automated_Resend__Thirty_Min_Reminder = 51
        Automated_Resend__Five_Min_Reminder = 52
        Automated_Resend__Ten_Min_Reminder = 53  'Not implimented
        Automated_ETA_Request = 55
        Automated_Activation = 60

        ''' <summary>
        ''' Old_Eventlog is the one action whose existing sMsg is split rather than replaced.
        ''' </summary>
        Old_Eventlog = 100

        Accounting_Payroll = 200
    End Enum
    ''' <summary>
    ''' Returns a short status label and writes the matching sentence into sMsg; sPer is the acting
    ''' person and sTech the affected tech. Any value without a case (for example D_Completed or
    ''' ETA_Updates) returns "" and leaves sMsg, sPer and sLMsg as passed in. sLMsg is written only
    ''' by Old_Eventlog and Accounting_Payroll, so for every other case it keeps the caller's value.
    ''' </summary>
    Public Function Tech_Actions__Get_Type(ByVal iAction As Tech_Actions, ByRef sTech As String, ByRef sMsg As String, ByRef sPer As String, ByRef sLMsg As String) As String
        Dim sReturn As String = ""

        ' Several actions share a label, e.g. Accept_Enroute, Enroute and D_Enroute all return
        ' "En-Route", so the label alone cannot tell them apart; sMsg can.
        Select Case iAction
            Case Tech_Actions.Dispatched
                sReturn = "Dispatched"
                sMsg = sPer & " has dispatched this call"
            Case Tech_Actions.Accept
                sReturn = "Accepted"
                sMsg = sPer & " has Accepted this call by email"
            Case Tech_Actions.Accept_Enroute
                sReturn = "En-Route"
                sMsg = sPer & " has Accepted and gone En-Route to this call by email"


            Case Tech_Actions.Enroute
                sReturn = "En-Route"
                sMsg = sPer & " is now En-Route by email"
            Case Tech_Actions.Automated_Activation
                sReturn = "Call Activated"
                sMsg = "Server has activated this scheduled call"
            Case Tech_Actions.Changed_Call
                sReturn = "Changed Call"
                sMsg = sPer & " has changed the call"
            Case Tech_Actions.Messages
                sReturn = "Message"
                ' An empty sTech means the message went to the location, not to one tech.
                If sTech = "" Then
                    sMsg = sPer & " has sent the following message to the location"
                Else
                    sMsg = sPer & " has sent the following message to " & sTech
                End If

            Case Tech_Actions.Onsite
                sReturn = "On-Site"
                sMsg = sPer & " is now On-Site by email"
            Case Tech_Actions.Removed
                sReturn = "Removed"
                sMsg = sPer & " has removed " & sTech & " off of the call"
            Case Tech_Actions.Directed
                sReturn = "Directed"
                sMsg = sPer & " has directed " & sTech & " on this call"
            Case Tech_Actions.D_Enroute
                sReturn = "En-Route"
                sMsg = sPer & " has set " & sTech & " En-Route on this call"
            Case Tech_Actions.D_Onsite
                sReturn = "On-Site"
                sMsg = sPer & " has set " & sTech & " On-Site on this call"
            Case Tech_Actions.D_Scheduled
                sReturn = "Scheduled"
                sMsg = sPer & " has changed the status of the call to Scheduled"
            Case Tech_Actions.Resent
                sReturn = "Resent"
                sMsg = sPer & " has resent this call out"
            Case Tech_Actions.Notes
                sReturn = "Notes"
                sMsg = sPer & " has noted"
            Case Tech_Actions.ETA_Request
                sReturn = "ETA Request"
                sMsg = sPer & " sends an ETA Request to " & sTech
            Case Tech_Actions.Released
                sReturn = "Released"
                sMsg = sPer & " has released " & sTech & " from this call"
            Case Tech_Actions.Completed
                sReturn = "Completed"
                ' Because sPer is ByRef, filling it from sTech here also changes the caller's
                ' variable; e.g. sPer "" and sTech "Sam" gives "Sam has completed this call" and
                ' leaves sPer = "Sam".
                If sPer = "" Then sPer = sTech
                sMsg = sPer & " has completed this call"
            Case Tech_Actions.Automated_Resend__Five_Min_Reminder
                sReturn = "Resend (auto)"
                sMsg = "System has resent this call out, 5 minute reminder"


            Case Tech_Actions.Automated_Resend__Thirty_Min_Reminder
                sReturn = "Resend (auto)"
                sMsg = "System has resent this call out, 30 minute reminder"

            Case Tech_Actions.Marked_Cancelled
                sReturn = "Marked Cancelled"
                sMsg = sPer & " has marked this call as cancelled and noted"


            ' Splits an existing log text into a heading kept in sMsg and its detail moved to
            ' sLMsg; the first marker found, in the order below, wins, and the split uses its
            ' first occurrence.
            Case Tech_Actions.Old_Eventlog
                sReturn = "Event"
                ' Example: "Bob noted: flat tire" gives sMsg "Bob noted:" and sLMsg "flat tire";
                ' the 6 is the length of "noted:", so the marker stays with the heading.
                If sMsg.Contains("noted:") Then
                    sLMsg = sMsg.Substring(sMsg.IndexOf("noted:") + 6).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("noted:") + 6).Trim
                ElseIf sMsg.Contains("Cancel Reason:") Then
                    sLMsg = sMsg.Substring(sMsg.IndexOf("Cancel Reason:") + "Cancel Reason:".Length).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("Cancel Reason:") + "Cancel Reason:".Length).Trim
                ElseIf sMsg.Contains("changed the call.") Then
                    sLMsg = sMsg.Substring(sMsg.IndexOf("changed the call.") + "changed the call.".Length).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("changed the call.") + "changed the call.".Length).Trim
                ElseIf sMsg.Contains("notes:") Then
                    sLMsg = sMsg.Substring(sMsg.IndexOf("notes:") + 6).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("notes:") + 6).Trim
                Else
                    ' With no marker sMsg stays whole and the detail is cleared.
                    sLMsg = ""
                End If


            ' Only the label is set here; sMsg keeps whatever the caller passed.
            Case Tech_Actions.Accounting_Payroll
                sReturn = "Accounting/Payroll"
                sLMsg = ""

        End Select
        ' An empty return is how callers can see that the action had no case.
        Return sReturn
    End Function

    ''' <summary>
    ''' Maps a billing code to its label; codes 0 and 3 share "Self Dispatched", 20-32 are the RS
    ''' group, 50-61 the LS group with the same sub-kinds minus "With Callback", and 70 stands
    ''' alone.
    ''' </summary>
    Public Function Billing_Get_Type(ByVal i As Integer) As String
        Select Case i
            Case 0 : Return "Self Dispatched"
            Case 1 : Return "Discounted"
            Case 2 : Return "Charged"
            Case 3 : Return "Self Dispatched"
            Case 4 : Return "Input"
            Case 5 : Return "Messages"
            Case 6 : Return "ETA Request"
            Case 7 : Return "Cancellation"
            Case 8 : Return "EDU"

            Case 18 : Return "Nav"

            Case 20 : Return "RS Complete"
            Case 21 : Return "RS Cancel"
            Case 22 : Return "RS GOA"
            Case 23 : Return "RS Void"
            Case 24 : Return "RS Quote - ETA"
            Case 25 : Return "RS Quote - ETA Or Price"
            Case 26 : Return "RS Quote - Price"
            Case 27 : Return "RS Quote - No Tech/LS Avail"
            Case 28 : Return "RS Quote - Not Serviceale"
            Case 29 : Return "RS Quote - No Coverage"
            Case 30 : Return "RS Quote - Disconnected"
            Case 31 : Return "RS Quote - Other"
            Case 32 : Return "RS Quote - With Callback"

            Case 50 : Return "LS Complete"
            Case 51 : Return "LS Cancel"
            Case 52 : Return "LS GOA"
            Case 53 : Return "LS Void"
            Case 54 : Return "LS Quote - ETA"
            Case 55 : Return "LS Quote - ETA Or Price"
            Case 56 : Return "LS Quote - Price"
            Case 57 : Return "LS Quote - No Tech/LS Avail"
            Case 58 : Return "LS Quote - Not Serviceale"
            Case 59 : Return "LS Quote - No Coverage"
            Case 60 : Return "LS Quote - Disconnected"
            Case 61 : Return "LS Quote - Other"
            Case 70 : Return "Digital Quote - Request Phone Call"
            ' Unknown codes come back as the number itself, converted to text, e.g. 9 returns "9".
            Case Else : Return i
        End Select
    End Function

    ''' <summary>
    ''' Maps the same billing codes as Billing_Get_Type to a charge class: "Charged", "Discounted",
    ''' "Free" or "Self Dispatched". Keep both functions in step when a code is added.
    ''' </summary>
    Public Function Billing_Get_Charge(ByVal i As Integer) As String
        Select Case i
            Case 0 : Return "Self Dispatched" 'Self Dispatched
            Case 1 : Return "Charged"
            Case 2 : Return "Charged"
            Case 3 : Return "Self Dispatched"
            Case 4 : Return "Free" 'Input
            Case 5 : Return "Discounted" 'Messages
            Case 6 : Return "Discounted" 'ETA Request
            Case 7 : Return "Discounted" 'Cancellation
            Case 8 : Return "Free" 'EDU

            Case 18 : Return "Free" 'Nav

            ' RS completions, cancels, GOA and voids (20-23) are the RS codes that charge; the RS
            ' quote codes 24-32 are discounted.
            Case 20 : Return "Charged" 'RS Complete
            Case 21 : Return "Charged" ' RS Cancel
            Case 22 : Return "Charged" ' RS GOA
            Case 23 : Return "Charged" ' RS Void
            Case 24 : Return "Discounted" ' RS Quote - ETA reporting
            Case 25 : Return "Discounted" ' RS Quote - ETA Or Price
            Case 26 : Return "Discounted" ' RS Quote - Price reporting
            Case 27 : Return "Discounted" ' RS Quote - No Tech/LS Avail
            Case 28 : Return "Discounted" ' RS Quote - Not Servicable
            Case 29 : Return "Discounted" ' RS Quote - No Coverage
            Case 30 : Return "Discounted" ' RS Quote - Disconected
            Case 31 : Return "Discounted" ' RS Quote - Other reporting
            Case 32 : Return "Discounted" ' RS Quote - With Callback

            ' Every LS code, completions included, is discounted.
            Case 50 : Return "Discounted" 'LS Complete
            Case 51 : Return "Discounted" ' LS Cancel
            Case 52 : Return "Discounted" ' LS GOA
            Case 53 : Return "Discounted" ' LS Void
            Case 54 : Return "Discounted" ' LS Quote - ETA
            Case 55 : Return "Discounted" ' LS Quote - ETA Or Price
            Case 56 : Return "Discounted" ' LS Quote - Price
            Case 57 : Return "Discounted" ' LS Quote - No Tech/LS Avail
            Case 58 : Return "Discounted" ' LS Quote - Not Servicaoe
            Case 59 : Return "Discounted" ' LS Quote - No Coverage
            Case 60 : Return "Discounted" ' LS Quote - Disconected
            Case 61 : Return "Discounted" ' LS Quote - Other

            Case 70 : Return "Discounted" 'Digital Quote - Request Phone Call
            ' As in Billing_Get_Type, an unknown code returns its own number as text.
            Case Else : Return i
        End Select
    End Function

#Region " Call Info "


    ''' <summary>
    ''' Rebuilds a strucCallInfo from a string made by CallInfo_Compile_New, reading fields strictly
    ''' by position, so one missing or extra "&lt;" shifts every later field. Fields past the end of
    ''' the data get whatever data_mods.Cut returns for an exhausted buffer.
    ''' </summary>
    Public Function CallInfo_DeCompile_New(ByRef sCallInfo As String) As strucCallInfo
        Dim m_CallInfo As New strucCallInfo

        Dim sTemp As String = ""
        Dim sBuf As String = ""
        ' Only the part before the end marker written by CallInfo_Compile_New is parsed.
        sBuf = data_mods.Cut(sCallInfo, "juAfj4<")
        ' Skips the leading header field, the 59 written by CallInfo_Compile_New; it is read but
        ' not checked.
        sTemp = data_mods.Cut(sBuf, "<")
        With m_CallInfo
            .Cus_Name = data_mods.Cut(sBuf, "<")
            .Phone_CallBack = data_mods.Cut(sBuf, "<")
            .Phone_CallID = data_mods.Cut(sBuf, "<")
            .Add_Cross = data_mods.Cut(sBuf, "<")
            .Address = data_mods.Cut(sBuf, "<")
            .Business = data_mods.Cut(sBuf, "<")
            .Call_ID = data_mods.Cut(sBuf, "<")
            .MeetAt = data_mods.Cut(sBuf, "<")
            .Car_Color = data_mods.Cut(sBuf, "<")
            .Car_Make = data_mods.Cut(sBuf, "<")
            .Car_Model = data_mods.Cut(sBuf, "<")
            ' Val returns 0 for text that does not start with a number, so an empty or non-numeric
            ' year becomes 0; Status below is read the same way.
            .Car_Year = Val(data_mods.Cut(sBuf, "<"))
            .Dispatched_By = data_mods.Cut(sBuf, "<")
            .Dispatched_By_Length = data_mods.Cut(sBuf, "<")
            .Price_Info = data_mods.Cut(sBuf, "<")
            .Price_Quoted = data_mods.Cut(sBuf, "<")
            .Price_ADJ = data_mods.Cut(sBuf, "<")
            .Extra_Notes = data_mods.Cut(sBuf, "<")
            .Status = Val(data_mods.Cut(sBuf, "<"))
            .Task = data_mods.Cut(sBuf, "<")
            .Loc = data_mods.Cut(sBuf, "<")
            .LocCity = data_mods.Cut(sBuf, "<")
            .RCMem = data_mods.Cut(sBuf, "<")
            .RCName = data_mods.Cut(sBuf, "<")
            .RCPO = data_mods.Cut(sBuf, "<")
            .Referral = data_mods.Cut(sBuf, "<")

            ' Five StatusDate fields are read in the order Arrived, CompleteJob, Dispatched,
            ' Enroute, JobAccepted, matching the compiler, not alphabetical by intent.
            .StatusDate.Arrived = data_mods.Cut(sBuf, "<")
            .StatusDate.CompleteJob = data_mods.Cut(sBuf, "<")
            .StatusDate.Dispatched = data_mods.Cut(sBuf, "<")
            .StatusDate.Enroute = data_mods.Cut(sBuf, "<")
            .StatusDate.JobAccepted = data_mods.Cut(sBuf, "<")

            .Discount = data_mods.Cut(sBuf, "<")
            .TC = data_mods.Cut(sBuf, "<")
            .OOA = data_mods.Cut(sBuf, "<")
            .HoliHaz = data_mods.Cut(sBuf, "<")
            .Tax = data_mods.Cut(sBuf, "<")
            .Tech_Direct = data_mods.Cut(sBuf, "<")
            .GOA_Amt = data_mods.Cut(sBuf, "<")
            .Cancelled = data_mods.Cut(sBuf, "<")

            .GPS_Lat = data_mods.Cut(sBuf, "<")
            .GPS_Lon = data_mods.Cut(sBuf, "<")
            .ETA_Given = data_mods.Cut(sBuf, "<")
            .ETA_Update = data_mods.Cut(sBuf, "<")
            .Mark_NO_Responce = data_mods.Cut(sBuf, "<")
            .Scheduled_Date = data_mods.Cut(sBuf, "<")
            .Call_ID_New = data_mods.Cut(sBuf, "<")
            .Quote_Breakdown = data_mods.Cut(sBuf, "<")
            .Customer_ZipCode = data_mods.Cut(sBuf, "<")
            .Selected_Zone = data_mods.Cut(sBuf, "<")
            .ETA_Req_Count = data_mods.Cut(sBuf, "<")
            .Call_Type = data_mods.Cut(sBuf, "<")
            .Schedule__Active = data_mods.Cut(sBuf, "<")
            sTemp = data_mods.Cut(sBuf, "<")
            ' A field that is not a valid date, including an empty one, falls back to the current
            ' time, so Schedule__Time is always set after decoding.
            .Schedule__Time = IIf(IsDate(sTemp), sTemp, Now)

            .Task_ID = data_mods.Cut(sBuf, "<")
            .National_Account = Gen.Gen.sBool(data_mods.Cut(sBuf, "<"))
            .RCID = Gen.Gen.sLong(data_mods.Cut(sBuf, "<"))

            .Sendout_Info = data_mods.Cut(sBuf, "<")

            ' Call_ID_Tracker is the last plain field before the four GMT dates;
            ' CallInfo_Compile_2 inserts Email_Address and Fax_URL here, which this reader does
            ' not expect.
            .Call_ID_Tracker = data_mods.sLong(data_mods.Cut(sBuf, "<"))

            ' StatusGMTDate has four fields, with no CompleteJob entry, in the order Arrived,
            ' Dispatched, Enroute, JobAccepted.
            .StatusGMTDate.Arrived = data_mods.sDate(data_mods.Cut(sBuf, "<"))
            .StatusGMTDate.Dispatched = data_mods.sDate(data_mods.Cut(sBuf, "<"))
            .StatusGMTDate.Enroute = data_mods.sDate(data_mods.Cut(sBuf, "<"))
            .StatusGMTDate.JobAccepted = data_mods.sDate(data_mods.Cut(sBuf, "<"))

        End With
        Return m_CallInfo
    End Function

    Public Function CallInfo_Compile_New(ByRef tCallInfo As strucCallInfo) As String
        Dim sOutMsg As String

        ' The header is written as "59<", the field that the decoder skips; it sits before the
        ' customer name.
        sOutMsg = 59 & "<"
        With tCallInfo
            sOutMsg += .Cus_Name & "<"
            sOutMsg += .Phone_CallBack & "<"
            sOutMsg += .Phone_CallID & "<"
            sOutMsg += .Add_Cross & "<"
            sOutMsg += .Address & "<"
            sOutMsg += .Business & "<"
            sOutMsg += .Call_ID & "<"
            sOutMsg += .MeetAt & "<"
            sOutMsg += .Car_Color & "<"
            sOutMsg += .Car_Make & "<"
            sOutMsg += .Car_Model & "<"
            sOutMsg += .Car_Year & "<"
            sOutMsg += .Dispatched_By & "<"
            sOutMsg += .Dispatched_By_Length & "<"
            sOutMsg += .Price_Info & "<"
            sOutMsg += .Price_Quoted & "<"
            sOutMsg += .Price_ADJ & "<"
            sOutMsg += .Extra_Notes & "<"
            sOutMsg += .Status & "<"
            sOutMsg += .Task & "<"
            sOutMsg += .Loc & "<"
            sOutMsg += .LocCity & "<"
            sOutMsg += .RCMem & "<"
            sOutMsg += .RCName & "<"
            sOutMsg += .RCPO & "<"
            sOutMsg += .Referral & "<"

            ' Same StatusDate order as the decoder: Arrived, CompleteJob, Dispatched, Enroute,
            ' JobAccepted.
            sOutMsg += .StatusDate.Arrived & "<"
            sOutMsg += .StatusDate.CompleteJob & "<"
            sOutMsg += .StatusDate.Dispatched & "<"
            sOutMsg += .StatusDate.Enroute & "<"
            sOutMsg += .StatusDate.JobAccepted & "<"

            sOutMsg += .Discount & "<"
            sOutMsg += .TC & "<"
            sOutMsg += .OOA & "<"
            sOutMsg += .HoliHaz & "<"
            sOutMsg += .Tax & "<"
            sOutMsg += .Tech_Direct & "<"
            sOutMsg += .GOA_Amt & "<"
            sOutMsg += .Cancelled & "<"
            sOutMsg += .GPS_Lat & "<"
            sOutMsg += .GPS_Lon & "<"
            sOutMsg += .ETA_Given & "<"
            sOutMsg += .ETA_Update & "<"
            sOutMsg += .Mark_NO_Responce & "<"
            sOutMsg += .Scheduled_Date & "<"
            sOutMsg += .Call_ID_New & "<"
            sOutMsg += .Quote_Breakdown & "<"
            sOutMsg += .Customer_ZipCode & "<"
            sOutMsg += .Selected_Zone & "<"
            sOutMsg += .ETA_Req_Count & "<"
            sOutMsg += .Call_Type & "<"
            sOutMsg += .Schedule__Active & "<"
            ' Schedule__Time is written in the default date-to-text form, which the decoder
            ' accepts only if IsDate can read it back; otherwise it turns into the current time.
            sOutMsg += .Schedule__Time & "<"
            sOutMsg += .Task_ID & "<"
            sOutMsg += .National_Account & "<"
            sOutMsg += .RCID & "<"
            sOutMsg += .Sendout_Info & "<"
            sOutMsg += .Call_ID_Tracker & "<"

            ' The four GMT dates come last so that the decoder reads them after Call_ID_Tracker.
            sOutMsg += .StatusGMTDate.Arrived & "<"
            sOutMsg += .StatusGMTDate.Dispatched & "<"
            sOutMsg += .StatusGMTDate.Enroute & "<"
            sOutMsg += .StatusGMTDate.JobAccepted & "<"

            sOutMsg += "juAfj4<"
        End With
        Return sOutMsg
    End Function
    Public Function CallInfo_Compile_2(ByRef tCallInfo As strucCallInfo) As String
        Dim sOutMsg As String

        ' The header here is 60 rather than 59, followed by the same separator used between all
        ' fields.
        sOutMsg = 60 & "{cYk"
        With tCallInfo
            sOutMsg += .Cus_Name & "{cYk"
            sOutMsg += .Phone_CallBack & "{cYk"
            sOutMsg += .Phone_CallID & "{cYk"
            sOutMsg += .Add_Cross & "{cYk"
            sOutMsg += .Address & "{cYk"
            sOutMsg += .Business & "{cYk"
            sOutMsg += .Call_ID & "{cYk"
            sOutMsg += .MeetAt & "{cYk"
            sOutMsg += .Car_Color & "{cYk"
            sOutMsg += .Car_Make & "{cYk"
            sOutMsg += .Car_Model & "{cYk"
            sOutMsg += .Car_Year & "{cYk"
            sOutMsg += .Dispatched_By & "{cYk"
            sOutMsg += .Dispatched_By_Length & "{cYk"
            sOutMsg += .Price_Info & "{cYk"
            sOutMsg += .Price_Quoted & "{cYk"
            sOutMsg += .Price_ADJ & "{cYk"
            sOutMsg += .Extra_Notes & "{cYk"
            sOutMsg += .Status & "{cYk"
            sOutMsg += .Task & "{cYk"
            sOutMsg += .Loc & "{cYk"
            sOutMsg += .LocCity & "{cYk"
            sOutMsg += .RCMem & "{cYk"
            sOutMsg += .RCName & "{cYk"
            sOutMsg += .RCPO & "{cYk"
            sOutMsg += .Referral & "{cYk"

            sOutMsg += .StatusDate.Arrived & "{cYk"
            sOutMsg += .StatusDate.CompleteJob & "{cYk"
            sOutMsg += .StatusDate.Dispatched & "{cYk"
            sOutMsg += .StatusDate.Enroute & "{cYk"
            sOutMsg += .StatusDate.JobAccepted & "{cYk"

            sOutMsg += .Discount & "{cYk"
            sOutMsg += .TC & "{cYk"
            sOutMsg += .OOA & "{cYk"
            sOutMsg += .HoliHaz & "{cYk"
            sOutMsg += .Tax & "{cYk"
            sOutMsg += .Tech_Direct & "{cYk"
            sOutMsg += .GOA_Amt & "{cYk"
            sOutMsg += .Cancelled & "{cYk"
            sOutMsg += .GPS_Lat & "{cYk"
            sOutMsg += .GPS_Lon & "{cYk"
            sOutMsg += .ETA_Given & "{cYk"
            sOutMsg += .ETA_Update & "{cYk"
            sOutMsg += .Mark_NO_Responce & "{cYk"
            sOutMsg += .Scheduled_Date & "{cYk"
            sOutMsg += .Call_ID_New & "{cYk"
            sOutMsg += .Quote_Breakdown & "{cYk"
            sOutMsg += .Customer_ZipCode & "{cYk"
            sOutMsg += .Selected_Zone & "{cYk"
            sOutMsg += .ETA_Req_Count & "{cYk"
            sOutMsg += .Call_Type & "{cYk"
            sOutMsg += .Schedule__Active & "{cYk"
            sOutMsg += .Schedule__Time & "{cYk"
            sOutMsg += .Task_ID & "{cYk"
            sOutMsg += .National_Account & "{cYk"
            sOutMsg += .RCID & "{cYk"
            sOutMsg += .Sendout_Info & "{cYk"
            sOutMsg += .Call_ID_Tracker & "{cYk"
            ' Email_Address and Fax_URL appear only in this format, between Call_ID_Tracker and
            ' the GMT dates.
            sOutMsg += .Email_Address & "{cYk"
            sOutMsg += .Fax_URL & "{cYk"

            ' The GMT dates keep the order used by the other format: Arrived, Dispatched, Enroute,
            ' JobAccepted.
            sOutMsg += .StatusGMTDate.Arrived & "{cYk"
            sOutMsg += .StatusGMTDate.Dispatched & "{cYk"
            sOutMsg += .StatusGMTDate.Enroute & "{cYk"
            sOutMsg += .StatusGMTDate.JobAccepted & "{cYk"

            ' The end marker follows the last separator directly, with nothing after it.
            sOutMsg += "%L,r/"
        End With
        Return sOutMsg
    End Function
#End Region

End Module
