Module mod_CallInfo
    'for Billing.Type
    'RS - Rescue, LS - Locksmith

    Public Function Special_Account__Check(ByVal i As Integer) As Boolean
        ' The result is False for every i; the argument is not read.
        Return False
    End Function

    ''' <summary>
    ''' Returns a short label for iAction and, for most actions, rewrites sMsg into the sentence
    ''' shown for it, with sPer as the actor and sTech as the technician named. sTech, sMsg, sPer
    ''' and sLMsg are ByRef, so callers see every change. An action with no Case returns "" and
    ''' leaves every argument as passed. Several actions share a label (Accept_Enroute, Enroute and
    ''' D_Enroute all give "En-Route", and both reminders give "Resend (auto)"), so callers that
    ''' must tell them apart need sMsg.
    ''' </summary>
    Public Function Tech_Actions__Get_Type(ByVal iAction As PRIRELOR.Loggingx.Event_Log.Tech_Actions, ByRef sTech As String, ByRef sMsg As String, ByRef sPer As String, ByRef sLMsg As String) As String
        Dim sParse As String = ""

        Select Case iAction
            ' Only the label is set; sMsg and sLMsg keep whatever the caller passed.
            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Midnight_Marker
                sParse = "Midnight Marker"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.SMS_to_Customer
                sParse = "SMS To Cus"
                ' sLMsg names what was sent, e.g. sPer "Desk" and sLMsg "the ETA" give "Desk has
                ' sent the ETA to the customer."
                sMsg = sPer & " has sent " & sLMsg & " to the customer."

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Phone_Call_to_Customer
                sParse = "Phone Call To Cus"
                sMsg = sPer & " has called " & sLMsg & "."

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Accept
                sParse = "Accepted"
                sMsg = sPer & " has Accepted this call by email"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Accounting_Payroll
                sParse = "Accounting/Payroll"
                ' sLMsg is cleared and sMsg stays exactly as the caller passed it.
                sLMsg = ""

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Accounts_Receivable
                sParse = "Accounts Receivable"
                ' Copies the incoming sMsg into sLMsg before the next line overwrites sMsg;
                ' swapping the two lines would lose the caller's text.
                sLMsg = sMsg
                sMsg = sPer & " has updated this call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Dispatched
                sParse = "Dispatched"
                sMsg = sPer & " has dispatched this call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Accept_Enroute
                sParse = "En-Route"
                sMsg = sPer & " has Accepted and gone En-Route to this call by email"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Enroute
                sParse = "En-Route"
                sMsg = sPer & " is now En-Route by email"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Automated_Activation
                sParse = "Call Activated"
                ' No actor is used in this sentence, so an empty sPer does not matter here.
                sMsg = "Server has activated this scheduled call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Changed_Call
                sParse = "Changed Call"
                sMsg = sPer & " has changed the call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Messages
                sParse = "Message"
                ' An empty sTech gives the wording about the location; any other value names that
                ' technician.
                If sTech = "" Then
                    sMsg = sPer & " has sent the following message to the location"
                Else
                    sMsg = sPer & " has sent the following message to " & sTech
                End If

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Onsite
                sParse = "On-Site"
                sMsg = sPer & " is now On-Site by email"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Removed
                sParse = "Removed"
                sMsg = sPer & " has removed " & sTech & " off of the call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Directed
                sParse = "Directed"
                sMsg = sPer & " has directed " & sTech & " on this call"

            ' The D_ forms name sTech as the one set by sPer, while Enroute and Onsite above
            ' describe sPer alone.
            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.D_Enroute
                sParse = "En-Route"
                sMsg = sPer & " has set " & sTech & " En-Route on this call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.D_Onsite
                sParse = "On-Site"
                sMsg = sPer & " has set " & sTech & " On-Site on this call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Approaching
                sParse = "Approaching"
                sMsg = sPer & " is approaching the customer's site."

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.D_Scheduled
                sParse = "Scheduled"
                sMsg = sPer & " has changed the status of the call to Scheduled"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Resent
                sParse = "Resent"
                sMsg = sPer & " has resent this call out"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Notes
                sParse = "Notes"
                sMsg = sPer & " has noted"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.ETA_Request
                sParse = "ETA Request"
                sMsg = sPer & " sends an ETA Request to " & sTech

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Released
                sParse = "Released"
                sMsg = sPer & " has released " & sTech & " from this call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Completed
                sParse = "Completed"
                ' sPer is ByRef, so filling it from sTech also changes the caller's variable; e.g.
                ' sPer "" and sTech "T1" give "T1 has completed this call".
                If sPer = "" Then sPer = sTech
                sMsg = sPer & " has completed this call"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Automated_Resend__Five_Min_Reminder
                sParse = "Resend (auto)"
                sMsg = "System has resent this call out, 5 minute reminder"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Automated_Resend__Thirty_Min_Reminder
                sParse = "Resend (auto)"
                sMsg = "System has resent this call out, 30 minute reminder"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Marked_Cancelled
                sParse = "Marked Cancelled"
                sMsg = sPer & " has marked this call as cancelled and noted"

            Case PRIRELOR.Loggingx.Event_Log.Tech_Actions.Old_Eventlog
                sParse = "Event"
                ' Splits a stored sentence at the first marker found, checked in this order: the
                ' text up to and including the marker stays in sMsg and the rest goes to sLMsg,
                ' both trimmed. For "Desk noted: flat tire", IndexOf gives 5, so the split point
                ' is 11, sLMsg is "flat tire" and sMsg is "Desk noted:". sMsg must not be Nothing
                ' here, since Contains is called on it.
                If sMsg.Contains("noted:") = True Then
                    sLMsg = sMsg.Substring(sMsg.IndexOf("noted:") + 6).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("noted:") + 6).Trim
                ElseIf sMsg.Contains("Cancel Reason:") = True Then
                    ' The split point is always just past the marker: the 6 used for "noted:" and
                    ' "notes:" is their length, the same as the .Length used here.
                    sLMsg = sMsg.Substring(sMsg.IndexOf("Cancel Reason:") + "Cancel Reason:".Length).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("Cancel Reason:") + "Cancel Reason:".Length).Trim
                ElseIf sMsg.Contains("changed the call.") = True Then
                    sLMsg = sMsg.Substring(sMsg.IndexOf("changed the call.") + "changed the call.".Length).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("changed the call.") + "changed the call.".Length).Trim
                ElseIf sMsg.Contains("notes:") = True Then
                    ' "notes:" is checked last, so a text holding both "noted:" and "notes:" is
                    ' split at "noted:".
                    sLMsg = sMsg.Substring(sMsg.IndexOf("notes:") + 6).Trim
                    sMsg = sMsg.Substring(0, sMsg.IndexOf("notes:") + 6).Trim
                Else
                    ' With no marker, sMsg is left whole and sLMsg is cleared.
                    sLMsg = ""
                End If
        End Select

        Return sParse
    End Function

    ''' <summary>
    ''' Maps a billing code to its type label; code 0 gives an empty label.
    ''' </summary>
    Public Function Billing_Get_Type(ByVal i As Integer) As String
        Select Case i
            Case 0
                Return ""
            Case 1
                Return "Discounted"
            Case 2
                Return "Charged"
            Case 3
                Return "Self Dispatched"
            Case 4
                Return "Input"
            Case 5
                Return "Messages"
            Case 6
                Return "ETA Request"
            Case 7
                Return "Cancellation"
            Case 8
                Return "EDU"

            Case 18
                Return "Nav"

            Case 20
                Return "RS Complete"
            Case 21
                Return "RS Cancel"
            Case 22
                Return "RS GOA"
            Case 23
                Return "RS Void"

            ' Each LS code is its RS code plus 30 (20 and 50 are Complete, 31 and 61 are Quote -
            ' Other); 32 has no LS counterpart, as 62 is not listed.
            Case 24
                Return "RS Quote - ETA"
            Case 25
                Return "RS Quote - ETA Or Price"
            Case 26
                Return "RS Quote - Price"
            Case 27
                Return "RS Quote - No Tech/LS Avail"
            Case 28
                Return "RS Quote - Not Serviceale"
            Case 29
                Return "RS Quote - No Coverage"
            Case 30
                Return "RS Quote - Disconnected"
            Case 31
                Return "RS Quote - Other"
            Case 32
                Return "RS Quote - With Callback"

            Case 50
                Return "LS Complete"
            Case 51
                Return "LS Cancel"
            Case 52
                Return "LS GOA"
            Case 53
                Return "LS Void"

            Case 54
                Return "LS Quote - ETA"
            Case 55
                Return "LS Quote - ETA Or Price"
            Case 56
                Return "LS Quote - Price"
            Case 57
                Return "LS Quote - No Tech/LS Avail"
            Case 58
                Return "LS Quote - Not Serviceale"
            Case 59
                Return "LS Quote - No Coverage"
            Case 60
                Return "LS Quote - Disconnected"
            Case 61
                Return "LS Quote - Other"


            Case 70
                Return "Digital Quote - Request Phone Call"

            ' Codes with no Case (negatives, 9 to 17, 19, 33 to 49, 62 to 69 and above 70) land
            ' here, and i is converted to its decimal digits, e.g. 12 gives "12".
            Case Else
                Return i
        End Select
    End Function

    ''' <summary>
    ''' Maps the same codes as Billing_Get_Type to a charge class. 0 and 3 give "Self Dispatched";
    ''' 1, 2 and 20 to 23 give "Charged"; 4, 8 and 18 give "Free"; 5 to 7, 24 to 32, 50 to 61 and 70
    ''' give "Discounted".
    ''' </summary>
    Public Function Billing_Get_Charge(ByVal i As Integer) As String
        Select Case i
            Case 0
                Return "Self Dispatched"
            Case 1
                Return "Charged"
            Case 2
                Return "Charged"
            Case 3
                Return "Self Dispatched"

            Case 4
                Return "Free"
            Case 5
                Return "Discounted"
            Case 6
                Return "Discounted"
            Case 7
                Return "Discounted"
            Case 8
                Return "Free"

            Case 18 ' Navigating
                Return "Free"

            Case 20
                Return "Charged"
            Case 21
                Return "Charged"
            Case 22
                Return "Charged"
            Case 23
                Return "Charged"
            Case 24
                Return "Discounted"
            Case 25
                Return "Discounted"
            Case 26
                Return "Discounted"
            Case 27
                Return "Discounted"
            Case 28
                Return "Discounted"
            Case 29
                Return "Discounted"
            Case 30
                Return "Discounted"
            Case 31
                Return "Discounted"
            Case 32
                Return "Discounted"

            Case 50
                Return "Discounted"
            Case 51
                Return "Discounted"
            Case 52
                Return "Discounted"
            Case 53
                Return "Discounted"
            Case 54
                Return "Discounted"
            Case 55
                Return "Discounted"
            Case 56
                Return "Discounted"
            Case 57
                Return "Discounted"
            Case 58
                Return "Discounted"
            Case 59
                Return "Discounted"
            Case 60
                Return "Discounted"
            Case 61
                Return "Discounted"

            Case 70
                Return "Discounted"

            ' As in Billing_Get_Type, an unlisted code comes back as its digits, so the result is
            ' then a number, not a class.
            Case Else
                Return i
        End Select
    End Function

    ''' <summary>
    ''' Parses one record built by CallInfo_Compile__v1. Every Cut must stay in the same order as
    ''' the fields written there, because one missing or extra Cut shifts every later field. v1
    ''' drops "&lt;" from its text fields, so a "&lt;" typed into one cannot do the same.
    ''' </summary>
    Public Function CallInfo_DeCompile_New(ByRef sCallInfo As String) As Call_old__Detail
        CallInfo_DeCompile_New = Nothing
        ' Nextone holds the rest of the record; each Cut below takes the next field from its
        ' front.
        Dim Nextone As String

        ' Keeps only the text before the end marker that CallInfo_Compile__v1 appends after its
        ' last field.
        Nextone = Cut(sCallInfo, "juAfj4<")
        ' Discards the leading 59 that CallInfo_Compile__v1 writes as its first field.
        Cut(Nextone, "<")

        CallInfo_DeCompile_New.Cus_Name = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Phone_CallBack = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Phone_CallID = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Add_Cross = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Address = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Business = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Call_ID = sLong(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.MeetAt = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Car_Color = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Car_Make = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Car_Model = Cut(Nextone, "<")
        ' Val reads leading digits and gives 0 for empty text, e.g. "2015" gives 2015 and "" gives
        ' 0.
        CallInfo_DeCompile_New.Car_Year = Val(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Dispatched_By = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Dispatched_By_Length = sLong(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Price_Info = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Price_Quoted = sDouble(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Price_ADJ = sInt(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Extra_Notes = Cut(Nextone, "<")
        ' v1 writes Status as CType(Status, Byte), so it arrives as plain digits such as "3" and
        ' Val turns it back into a number.
        CallInfo_DeCompile_New.Status = Val(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Task = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Loc = Cut(Nextone, "<")
        CallInfo_DeCompile_New.LocCity = Cut(Nextone, "<")
        CallInfo_DeCompile_New.RCMem = Cut(Nextone, "<")
        CallInfo_DeCompile_New.RCName = Cut(Nextone, "<")
        CallInfo_DeCompile_New.RCPO = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Referral = Cut(Nextone, "<")

        ' Five Cuts, one for each local-time date v1 writes after Referral, in its order Arrived,
        ' CompleteJob, Dispatched, Enroute, JobAccepted. Removing one would put a date into
        ' Discount and shift every field after it.
        Cut(Nextone, "<")
        Cut(Nextone, "<")
        Cut(Nextone, "<")
        Cut(Nextone, "<")
        Cut(Nextone, "<")

        CallInfo_DeCompile_New.Discount = _sByte(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.TC = _sByte(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.OOA = sDecimal(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.HoliHaz = sDecimal(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Tax = sDouble(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Tech_Direct = Cut(Nextone, "<")
        CallInfo_DeCompile_New.GOA_Amt = sDouble(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Cancelled = sBool(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.GPS_Lat = sDecimal(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.GPS_Lon = sDecimal(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.ETA_Given = Cut(Nextone, "<")
        CallInfo_DeCompile_New.ETA_Update = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Mark_NO_Responce = sBool(Cut(Nextone, "<"))
        ' v1 writes Scheduled_Date with no ToLocalTime, unlike the middle status dates.
        CallInfo_DeCompile_New.Scheduled_Date = fDate(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Call_Loc_ID = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Quote_Breakdown = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Customer_ZipCode = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Selected_Zone = Cut(Nextone, "<")
        CallInfo_DeCompile_New.ETA_Req_Count = sInt(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Call_Type = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Sleeper_Schedule_Active = sBool(Cut(Nextone, "<"))
        Dim s As String = Cut(Nextone, "<") : CallInfo_DeCompile_New.Sleeper_Schedule_GMT = fDate(s)
        CallInfo_DeCompile_New.Task_ID = Cut(Nextone, "<")
        CallInfo_DeCompile_New.National_Account = Gen.Gen.sBool(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.RCID = Gen.Gen.sLong(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.Sendout_Info = Cut(Nextone, "<")
        CallInfo_DeCompile_New.Call_ID_Tracker = sLong(Cut(Nextone, "<"))
        ' The trailing block is read in v1's order Arrived, Dispatched, Enroute, JobAccepted,
        ' which has no slot for CompleteJob.
        CallInfo_DeCompile_New.StatusGMTDate.Arrived = fDate(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.StatusGMTDate.Dispatched = fDate(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.StatusGMTDate.Enroute = fDate(Cut(Nextone, "<"))
        CallInfo_DeCompile_New.StatusGMTDate.JobAccepted = fDate(Cut(Nextone, "<"))

        ' With no CompleteJob slot in the trailing block, CompleteJob takes the Arrived value read
        ' four lines above.
        CallInfo_DeCompile_New.StatusGMTDate.CompleteJob = CallInfo_DeCompile_New.StatusGMTDate.Arrived
    End Function

    ''' <summary>
    ''' Parses a record in another layout: fields are split by Splitter instead of "&lt;", and no
    ''' leading number is skipped, so Cus_Name is the first field. The status dates sit right after
    ''' Referral, and every date goes through Date_From_Binary rather than fDate. The layout ends
    ''' with Call_UID, which neither compile function here writes.
    ''' </summary>
    Public Function CallInfo_DeCompile__Call_Search(ByRef sCallInfo As String) As Call_old__Detail
        CallInfo_DeCompile__Call_Search = Nothing
        ' s gets what Cut returns for the start marker; every field below is taken from s, not
        ' from sCallInfo.
        Dim s As String = Cut(sCallInfo, "Poej/")


        Dim Splitter As String = "KgL}"

        CallInfo_DeCompile__Call_Search.Cus_Name = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Phone_CallBack = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Phone_CallID = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Add_Cross = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Address = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Business = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Call_ID = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.MeetAt = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Car_Color = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Car_Make = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Car_Model = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Car_Year = Val(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.Dispatched_By = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Dispatched_By_Length = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Price_Info = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Price_Quoted = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Price_ADJ = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Extra_Notes = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Status = Val(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.Task = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Loc = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.LocCity = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.RCMem = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.RCName = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.RCPO = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Referral = Cut(s, Splitter)

        ' Five status dates in a row, in the order Arrived, CompleteJob, Dispatched, Enroute,
        ' JobAccepted, so CompleteJob is read directly rather than copied from Arrived.
        CallInfo_DeCompile__Call_Search.StatusGMTDate.Arrived = Date_From_Binary(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.StatusGMTDate.CompleteJob = Date_From_Binary(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.StatusGMTDate.Dispatched = Date_From_Binary(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.StatusGMTDate.Enroute = Date_From_Binary(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.StatusGMTDate.JobAccepted = Date_From_Binary(Cut(s, Splitter))

        CallInfo_DeCompile__Call_Search.Discount = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.TC = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.OOA = sDecimal(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.HoliHaz = sDecimal(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.Tax = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Tech_Direct = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.GOA_Amt = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Cancelled = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.GPS_Lat = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.GPS_Lon = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.ETA_Given = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.ETA_Update = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Mark_NO_Responce = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Scheduled_Date = Date_From_Binary(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.Call_Loc_ID = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Quote_Breakdown = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Customer_ZipCode = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Selected_Zone = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.ETA_Req_Count = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Call_Type = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Sleeper_Schedule_Active = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Sleeper_Schedule_GMT = Date_From_Binary(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.Task_ID = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.National_Account = Gen.Gen.sBool(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.RCID = Gen.Gen.sLong(Cut(s, Splitter))
        CallInfo_DeCompile__Call_Search.Sendout_Info = Cut(s, Splitter)
        CallInfo_DeCompile__Call_Search.Call_ID_Tracker = sLong(Cut(s, Splitter))
        ' Call_UID is the final field and goes through sGuid.
        CallInfo_DeCompile__Call_Search.Call_UID = sGuid(Cut(s, Splitter))
    End Function

    Public Function CallInfo_Compile__v1(ByRef tCallInfo As Call_old__Detail) As String 'Call_old__Detail
        ' Dates are joined as text in the current culture's format, so fDate on the reading side
        ' must accept that format. The status dates appear twice: first as local time in the
        ' middle, then as stored at the end without CompleteJob. "<" is dropped from the text
        ' fields (as the call screen drops it from the notes and address), so a typed "<" cannot
        ' shift the fields after it.
        Return 59 & "<" & Replace(tCallInfo.Cus_Name, "<", "") & "<" & Replace(tCallInfo.Phone_CallBack, "<", "") & "<" & Replace(tCallInfo.Phone_CallID, "<", "") & "<" & Replace(tCallInfo.Add_Cross, "<", "") & "<" & Replace(tCallInfo.Address, "<", "") & "<" & Replace(tCallInfo.Business, "<", "") & "<" & tCallInfo.Call_ID & "<" & Replace(tCallInfo.MeetAt, "<", "") & "<" & Replace(tCallInfo.Car_Color, "<", "") & "<" & Replace(tCallInfo.Car_Make, "<", "") & "<" & Replace(tCallInfo.Car_Model, "<", "") & "<" & tCallInfo.Car_Year & "<" & Replace(tCallInfo.Dispatched_By, "<", "") & "<" & tCallInfo.Dispatched_By_Length & "<" & Replace(tCallInfo.Price_Info, "<", "") & "<" & tCallInfo.Price_Quoted & "<" & tCallInfo.Price_ADJ & "<" & Replace(tCallInfo.Extra_Notes, "<", "") & "<" & CType(tCallInfo.Status, Byte) & "<" & Replace(tCallInfo.Task, "<", "") & "<" & Replace(tCallInfo.Loc, "<", "") & "<" & Replace(tCallInfo.LocCity, "<", "") & "<" & Replace(tCallInfo.RCMem, "<", "") & "<" & Replace(tCallInfo.RCName, "<", "") & "<" & Replace(tCallInfo.RCPO, "<", "") & "<" & Replace(tCallInfo.Referral, "<", "") & "<" & tCallInfo.StatusGMTDate.Arrived.ToLocalTime & "<" & tCallInfo.StatusGMTDate.CompleteJob.ToLocalTime & "<" & tCallInfo.StatusGMTDate.Dispatched.ToLocalTime & "<" & tCallInfo.StatusGMTDate.Enroute.ToLocalTime & "<" & tCallInfo.StatusGMTDate.JobAccepted.ToLocalTime & "<" & tCallInfo.Discount & "<" & tCallInfo.TC & "<" & tCallInfo.OOA & "<" & tCallInfo.HoliHaz & "<" & tCallInfo.Tax & "<" & Replace(tCallInfo.Tech_Direct, "<", "") & "<" & tCallInfo.GOA_Amt & "<" & tCallInfo.Cancelled & "<" & tCallInfo.GPS_Lat & "<" & tCallInfo.GPS_Lon & "<" & Replace(tCallInfo.ETA_Given, "<", "") & "<" & Replace(tCallInfo.ETA_Update, "<", "") & "<" & tCallInfo.Mark_NO_Responce & "<" & tCallInfo.Scheduled_Date & "<" & Replace(tCallInfo.Call_Loc_ID, "<", "") & "<" & Replace(tCallInfo.Quote_Breakdown, "<", "") & "<" & Replace(tCallInfo.Customer_ZipCode, "<", "") & "<" & Replace(tCallInfo.Selected_Zone, "<", "") & "<" & tCallInfo.ETA_Req_Count & "<" & Replace(tCallInfo.Call_Type, "<", "") & "<" & tCallInfo.Sleeper_Schedule_Active & "<" & tCallInfo.Sleeper_Schedule_GMT & "<" & Replace(tCallInfo.Task_ID, "<", "") & "<" & tCallInfo.National_Account & "<" & tCallInfo.RCID & "<" & Replace(tCallInfo.Sendout_Info, "<", "") & "<" & tCallInfo.Call_ID_Tracker & "<" & tCallInfo.StatusGMTDate.Arrived & "<" & tCallInfo.StatusGMTDate.Dispatched & "<" & tCallInfo.StatusGMTDate.Enroute & "<" & tCallInfo.StatusGMTDate.JobAccepted & "<" & "juAfj4<"
    End Function

    ''' <summary>
    ''' Builds a longer layout tagged 60, with "{cYk" between fields and a closing marker. Dates are
    ''' written as DateTime.ToBinary numbers rather than culture text, so they keep their Kind and
    ''' do not depend on date formatting. The status dates appear twice: as local time after
    ''' Referral, then as stored near the end without CompleteJob. It also carries Email_Address,
    ''' Fax_URL, Auth_Adj, Loc_State, Loc_Zipcode and Customer_Pager, which v1 does not write.
    ''' </summary>
    Public Function CallInfo_Compile__v2__PHASEOUT(ByRef tCallInfo As Call_old__Detail) As String 'Call_old__Detail
        ' A separator follows every field, the last one included, so the text ends with the
        ' separator and then the closing marker.
        Return 60 & "{cYk" & tCallInfo.Cus_Name & "{cYk" & tCallInfo.Phone_CallBack & "{cYk" & tCallInfo.Phone_CallID & "{cYk" & tCallInfo.Add_Cross & "{cYk" & tCallInfo.Address & "{cYk" & tCallInfo.Business & "{cYk" & tCallInfo.Call_ID & "{cYk" & tCallInfo.MeetAt & "{cYk" & tCallInfo.Car_Color & "{cYk" & tCallInfo.Car_Make & "{cYk" & tCallInfo.Car_Model & "{cYk" & tCallInfo.Car_Year & "{cYk" & tCallInfo.Dispatched_By & "{cYk" & tCallInfo.Dispatched_By_Length & "{cYk" & tCallInfo.Price_Info & "{cYk" & tCallInfo.Price_Quoted & "{cYk" & tCallInfo.Price_ADJ & "{cYk" & tCallInfo.Extra_Notes & "{cYk" & CType(tCallInfo.Status, Byte) & "{cYk" & tCallInfo.Task & "{cYk" & tCallInfo.Loc & "{cYk" & tCallInfo.LocCity & "{cYk" & tCallInfo.RCMem & "{cYk" & tCallInfo.RCName & "{cYk" & tCallInfo.RCPO & "{cYk" & tCallInfo.Referral & "{cYk" & tCallInfo.StatusGMTDate.Arrived.ToLocalTime.ToBinary & "{cYk" & tCallInfo.StatusGMTDate.CompleteJob.ToLocalTime.ToBinary & "{cYk" & tCallInfo.StatusGMTDate.Dispatched.ToLocalTime.ToBinary & "{cYk" & tCallInfo.StatusGMTDate.Enroute.ToLocalTime.ToBinary & "{cYk" & tCallInfo.StatusGMTDate.JobAccepted.ToLocalTime.ToBinary & "{cYk" & tCallInfo.Discount & "{cYk" & tCallInfo.TC & "{cYk" & tCallInfo.OOA & "{cYk" & tCallInfo.HoliHaz & "{cYk" & tCallInfo.Tax & "{cYk" & tCallInfo.Tech_Direct & "{cYk" & tCallInfo.GOA_Amt & "{cYk" & tCallInfo.Cancelled & "{cYk" & tCallInfo.GPS_Lat & "{cYk" & tCallInfo.GPS_Lon & "{cYk" & tCallInfo.ETA_Given & "{cYk" & tCallInfo.ETA_Update & "{cYk" & tCallInfo.Mark_NO_Responce & "{cYk" & tCallInfo.Scheduled_Date.ToBinary & "{cYk" & tCallInfo.Call_Loc_ID & "{cYk" & tCallInfo.Quote_Breakdown & "{cYk" & tCallInfo.Customer_ZipCode & "{cYk" & tCallInfo.Selected_Zone & "{cYk" & tCallInfo.ETA_Req_Count & "{cYk" & tCallInfo.Call_Type & "{cYk" & tCallInfo.Sleeper_Schedule_Active & "{cYk" & tCallInfo.Sleeper_Schedule_GMT.ToBinary & "{cYk" & tCallInfo.Task_ID & "{cYk" & tCallInfo.National_Account & "{cYk" & tCallInfo.RCID & "{cYk" & tCallInfo.Sendout_Info & "{cYk" & tCallInfo.Call_ID_Tracker & "{cYk" & tCallInfo.Email_Address & "{cYk" & tCallInfo.Fax_URL & "{cYk" & tCallInfo.StatusGMTDate.Arrived.ToBinary & "{cYk" & tCallInfo.StatusGMTDate.Dispatched.ToBinary & "{cYk" & tCallInfo.StatusGMTDate.Enroute.ToBinary & "{cYk" & tCallInfo.StatusGMTDate.JobAccepted.ToBinary & "{cYk" & tCallInfo.Auth_Adj & "{cYk" & tCallInfo.Loc_State & "{cYk" & tCallInfo.Loc_Zipcode & "{cYk" & tCallInfo.Customer_Pager & "{cYk" & "%L,r/"
    End Function

End Module
