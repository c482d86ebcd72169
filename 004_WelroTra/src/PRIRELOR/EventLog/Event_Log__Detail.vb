Imports System.Data.SqlClient
Namespace PRIRELOR.EventLog
Public Class Event_Log__Detail
    ''' <summary>
    ''' Parsed with Date_TS.set_SDT and then converted to local time.
    ''' </summary>
    Public DT_Stamp As Date
    Public sTech As String
    Public iAction As Calls.Mgr.Tech_Actions
    ''' <summary>
    ''' Raw identifier at first; it becomes a display name, the fixed "Pulsar Server" label, or
    ''' stays raw when nothing matches.
    ''' </summary>
    Public sPer As String
    Public sMsg As String

    Public sAction As String
    ''' <summary>
    ''' Detail text shown apart from the sentence; cases that fold it into sMsg clear it so it is
    ''' not shown twice.
    ''' </summary>
    Public sLMsg As String
    ''' <summary>
    ''' Untouched copy of the stored message, so re-running the formatter never reads its own
    ''' earlier output.
    ''' </summary>
    Public sOrgMsg As String
    Public Per_Name_Not_Found As Boolean = True
    Public Tech_name_Not_Found As Boolean
    ''' <summary>
    ''' Matched against the UID passed to the three-argument Update_Name; it stays Guid.Empty until
    ''' set.
    ''' </summary>
    Friend Per_UID As Guid = Guid.Empty

    Private Const key_Znd As String = "juAfj4"
    Private Const key_Mid As String = "hg95ks"

    ''' <summary>
    ''' Fields are read in the order time stamp, tech, action, person, message.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_Znd)
        DT_Stamp = Date_TS.set_SDT(Cut(s, key_Mid)).ToLocalTime
        sTech = Cut(s, key_Mid)
        iAction = CInt(Cut(s, key_Mid))
        sPer = Cut(s, key_Mid)
        sMsg = Cut(s, key_Mid)
        ' The raw message is saved before any case rewrites sMsg.
        sOrgMsg = sMsg

        ' Fallback label from the enum name with underscores turned to spaces, e.g. Changed_Call
        ' gives "Changed Call". Codes the formatter handles overwrite it.
        sAction = iAction.ToString.Replace("_", " ") & ""

        ' Both lookups use the raw identifiers, so they must run before sPer and sTech are
        ' replaced below.
        Dim Per As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(sPer)
        Dim Tech As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(sTech)

        If Not IsNothing(Per) Then
            sPer = Per.Display_Name
            Per_Name_Not_Found = False
        ElseIf sPer = "1" Or sPer = "Server" Then
            sPer = "Pulsar Server"
            Per_Name_Not_Found = False
        Else
            Per_Name_Not_Found = True
        End If
        ' A blank person is never reported as missing. This check also runs after a match whose
        ' display name is blank.
        If String.IsNullOrEmpty(sPer) Then
            Per_Name_Not_Found = False
        End If

        ' Only a non-empty tech identifier with no personnel match counts as not found.
        If IsNothing(Tech) AndAlso
           Not String.IsNullOrEmpty(sTech) Then
            Tech_name_Not_Found = True
        Else
            Tech_name_Not_Found = False
        End If

        ' "Lanmenix" keeps its raw value even when a personnel record matches it.
        If Not IsNothing(Tech) AndAlso
           sTech <> "Lanmenix" Then
            sTech = Tech.Display_Name
        End If

        ' Formatting runs after the names are resolved, so the sentences contain display names.
        Tech_Actions__Get_Type()

    End Sub
    Public Sub Update_Name(sName As String, sID As String)
        If sID = sPer Then sPer = sName
        If sID = sTech Then sTech = sName
    End Sub
    ''' <summary>
    ''' A UID match overrides both names, whatever the identifier comparison gave.
    ''' </summary>
    Public Sub Update_Name(sName As String, sID As String, UID As Guid)
        If sID = sPer Then sPer = sName
        If sID = sTech Then sTech = sName
        If UID = Per_UID Then
            sPer = sName
            sTech = sName
        End If
    End Sub
    ''' <summary>
    ''' Each pass resets sLMsg from sOrgMsg and rebuilds from the current names and code, so the
    ''' second call gives the same fields as the first.
    ''' </summary>
    Public Sub Update_Descriptions()
        Tech_Actions__Get_Type()
        Tech_Actions__Get_Type()

    End Sub
    ''' <summary>
    ''' Rewrites iAction to a current code and sets matching text. A later formatting pass therefore
    ''' follows the new code; e.g. Old_Eventlog becomes Opened_Desktop and is no longer split on
    ''' "noted:".
    ''' </summary>
    Public Sub Interaction__Setup()
        Select Case iAction
            Case Calls.Mgr.Tech_Actions.Automated_Resend__LS_Reminder
                sAction = "Automated 45 Min Reminder"
                sMsg = sTech & " was sent a reminder email."
                iAction = Calls.Mgr.Tech_Actions.Automated_Resend__LS_Reminder

            Case Calls.Mgr.Tech_Actions.Old_Eventlog
                sAction = "Desktop Opened"
                sMsg = sPer & " opened this call from Pulsar Desktop"
                iAction = Calls.Mgr.Tech_Actions.Opened_Desktop
            ' Bare numbers compare iAction with integer codes directly.
            Case 101
                sAction = "App Opened"
                sMsg = sPer & " opened this call from Pulsar Mobile"
                iAction = Calls.Mgr.Tech_Actions.Opened_App

            Case 102
                sAction = "App Received"
                sMsg = sPer & "'s Pulsar Mobile has acknowledge it received this call."
                iAction = Calls.Mgr.Tech_Actions.Received_App

            Case Calls.Mgr.Tech_Actions.Accounting_Payroll
                sAction = "ReSend"
                sMsg = sPer & " was sent a email from a resend"
                iAction = Calls.Mgr.Tech_Actions.Email__Sent__Resend

            Case Calls.Mgr.Tech_Actions.Accounts_Receivable
                sAction = "Mass Broadcast"
                sMsg = sPer & " was sent a email from a Mass Broadcast"
                iAction = Calls.Mgr.Tech_Actions.Email__Sent__All

            Case 202
                sAction = "Resend from Accept"
                sMsg = sPer & " was sent a email from a Accept"
                iAction = Calls.Mgr.Tech_Actions.Email__Sent__From_Accept

            Case 203
                sAction = "Resend from Direct"
                sMsg = sPer & " was sent a email from a Direct"
                iAction = Calls.Mgr.Tech_Actions.Email__Sent__From_Direct

            ' Unmapped codes are labelled with iAction.ToString and get an empty sentence.
            Case Else
                sAction = "Unknown: " & iAction.ToString
                sMsg = ""

        End Select

    End Sub
    ''' <summary>
    ''' sLMsg is reset first, so any case that does not clear it shows the raw message as detail.
    ''' Unmatched codes keep the sAction and sMsg they already had. The label is returned as well as
    ''' stored.
    ''' </summary>
    Private Function Tech_Actions__Get_Type() As String

        sLMsg = sOrgMsg
        Select Case iAction

            ' The raw destination is appended to the sentence.
            Case Calls.Mgr.Tech_Actions.CC_Link__Sent__Email
                sAction = "PrePay Link Email"
                sMsg = sPer & " has sent a PrePay Link to the customer via Email to " & sOrgMsg
                sLMsg = ""

            Case Calls.Mgr.Tech_Actions.CC_Link__Sent__SMS
                sAction = "PrePay Link SMS"
                sMsg = sPer & " has sent a PrePay Link to the customer via SMS to " & sOrgMsg
                sLMsg = ""

            ' These cases leave sLMsg as the raw message, so the change text shows as detail under
            ' the sentence.
            Case Calls.Mgr.Tech_Actions.AP_Pro__Changed
                sAction = "AP Pro Change"
                sMsg = sPer & " has changed this job"

            Case Calls.Mgr.Tech_Actions.AP_7__Changed
                sAction = "AP 7 Change"
                sMsg = sPer & " has changed this job"

            Case Calls.Mgr.Tech_Actions.Email__Sent__From_Accept
                sAction = "Resend from Accept"
                sMsg = sPer & " was sent a email from a Accept"

            Case Calls.Mgr.Tech_Actions.Email__Sent__From_Direct
                sAction = "Resend from Direct"
                sMsg = sPer & " was sent a email from a Direct"

            Case Calls.Mgr.Tech_Actions.Email__Sent__All
                sAction = "Mass Broadcast"
                sMsg = sPer & " was sent a email from a Mass Broadcast"

            Case Calls.Mgr.Tech_Actions.Email__Sent__Resend
                sAction = "ReSend"
                sMsg = sPer & " was sent a email from a resend"

            Case Calls.Mgr.Tech_Actions.Received_App
                sAction = "App Received"
                sMsg = sPer & "'s Pulsar Mobile has acknowledge it received this call."

            Case Calls.Mgr.Tech_Actions.Opened_App
                sAction = "App Opened"
                sMsg = sPer & " opened this call from Pulsar Mobile"

            Case Calls.Mgr.Tech_Actions.Opened_Desktop
                sAction = "Desktop Opened"
                sMsg = sPer & " opened this call from Pulsar Desktop"

            ' Bare numbers compare iAction with integer codes directly.
            Case 70
                sAction = "Location Changed"
                sMsg = sPer & " has changed the location"

            Case 354
                sAction = "Dispatched"
                sMsg = sPer & " has dispatched this shopper"

            Case 353
                sAction = "Shopper:Success"
                sMsg = sPer & " has converted this from a shopper"

            Case 351
                sAction = "Shopper:Bad Callback"
                sMsg = sPer & " has closed this quote's shopper as Bad Callback"

            Case 352
                sAction = "Shopper:Not Interested"
                sMsg = sPer & " has closed this quote's shopper as Not Interested"

            Case 350
                sAction = "Shopper:Success"
                sMsg = sPer & " has turned this quote's shopper into Success"

            ' The raw message is put into the sentence and then cleared from detail; e.g. sPer
            ' "Dispatch" with message "Running late" gives "Dispatch has sent Running late to the
            ' customer."
            Case Calls.Mgr.Tech_Actions.SMS_to_Customer
                sAction = "SMS To Customer"
                sMsg = sPer & " has sent " & sLMsg & " to the customer."
                sLMsg = ""

            Case Calls.Mgr.Tech_Actions.Phone_Call_to_Customer
                sAction = "Phone Call To Customer"
                sMsg = sPer & " has called " & sLMsg & "."
                sLMsg = ""

            Case Calls.Mgr.Tech_Actions.Dispatched
                sAction = "Dispatched"
                sMsg = sPer & " has dispatched this call"

            Case Calls.Mgr.Tech_Actions.Accept
                sAction = "Accepted"
                sMsg = sPer & " has Accepted this call by email"

            Case Calls.Mgr.Tech_Actions.Accept_Enroute
                sAction = "En-Route"
                sMsg = sPer & " has Accepted and gone En-Route to this call by email"

            Case Calls.Mgr.Tech_Actions.Enroute
                sAction = "En-Route"
                sMsg = sPer & " is now En-Route by email"

            Case Calls.Mgr.Tech_Actions.Automated_Activation
                sAction = "Call Activated"
                sMsg = "Server has activated this scheduled call"

            Case Calls.Mgr.Tech_Actions.Changed_Call
                sAction = "Changed Call"
                sMsg = sPer & " has changed the call"

            ' The message body stays in sLMsg. An empty sTech means the message went to the
            ' location rather than to a tech.
            Case Calls.Mgr.Tech_Actions.Messages
                sAction = "Message"
                If sTech = "" Then
                    sMsg = sPer & " has sent the following message to the location"
                Else
                    sMsg = sPer & " has sent the following message to " & sTech
                End If

            Case Calls.Mgr.Tech_Actions.Onsite
                sAction = "On-Site"
                sMsg = sPer & " is now On-Site by email"

            Case Calls.Mgr.Tech_Actions.Removed
                sAction = "Removed"
                sMsg = sPer & " has removed " & sTech & " off of the call"

            Case Calls.Mgr.Tech_Actions.Directed
                sAction = "Directed"
                sMsg = sPer & " has directed " & sTech & " on this call"

            Case Calls.Mgr.Tech_Actions.D_Enroute
                sAction = "En-Route"
                sMsg = sPer & " has set " & sTech & " En-Route on this call"

            Case Calls.Mgr.Tech_Actions.D_Onsite
                sAction = "On-Site"
                sMsg = sPer & " has set " & sTech & " On-Site on this call"

            Case Calls.Mgr.Tech_Actions.Approaching
                sAction = "Approaching"
                sMsg = sPer & " is approaching the customer's site."

            Case Calls.Mgr.Tech_Actions.D_Scheduled
                sAction = "Scheduled"
                sMsg = sPer & " has changed the status of the call to Scheduled"

            Case Calls.Mgr.Tech_Actions.Resent
                sAction = "Resent"
                sMsg = sPer & " has resent this call out"

            Case Calls.Mgr.Tech_Actions.Notes
                sAction = "Notes"
                sMsg = sPer & " has noted"

            Case Calls.Mgr.Tech_Actions.ETA_Request
                sAction = "ETA Request"
                sMsg = sPer & " sends an ETA Request to " & sTech

            Case Calls.Mgr.Tech_Actions.Released
                sAction = "Released"
                sMsg = sPer & " has released " & sTech & " from this call"

            Case Calls.Mgr.Tech_Actions.Completed
                sAction = "Completed"
                If sPer = "" Then sPer = sTech
                sMsg = sPer & " has completed this call"

            Case Calls.Mgr.Tech_Actions.Automated_Resend__Five_Min_Reminder
                sAction = "Resend (auto)"
                sMsg = "System has resent this call out, 5 minute reminder"

            Case Calls.Mgr.Tech_Actions.Automated_Resend__Thirty_Min_Reminder
                sAction = "Resend (auto)"
                sMsg = "System has resent this call out, 30 minute reminder"

            ' Here sTech supplies the stage text in the sentence, not a tech name.
            Case 420
                sAction = "Stage Changed"
                sMsg = sPer & " changed the stage to " & sTech

            Case Calls.Mgr.Tech_Actions.Marked_Cancelled
                sAction = "Marked Cancelled"
                sMsg = sPer & " has marked this call as cancelled and noted"

            Case 80
                sAction = "Removed Marked Cancelled"
                sMsg = sPer & " has un-marked this call cancelled"


            Case 130
                sAction = "CC PrePay Applied"
                sMsg = sPer & " has applied " & sLMsg & "."
                sLMsg = ""

            ' Splits the stored sentence at the first marker found, checked in the order shown.
            ' E.g. "X noted: bring ladder" gives sMsg "X noted:" and sLMsg "bring ladder".
            Case Calls.Mgr.Tech_Actions.Old_Eventlog
                sAction = "Event"
                sMsg = sOrgMsg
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
                    sLMsg = ""
                End If

            Case Calls.Mgr.Tech_Actions.Accounting_Payroll
                sAction = "Accounting/Payroll"
                sLMsg = ""

            Case Calls.Mgr.Tech_Actions.Accounts_Receivable
                sAction = "Accounts Receivable"
                sLMsg = sOrgMsg
                sMsg = sPer & " has updated this call"

            Case Calls.Mgr.Tech_Actions.Automated_Resend__LS_Reminder
                sAction = "Automated 45 Min Reminder"
                sLMsg = ""
                sMsg = "Reminder Email sent to " & sTech

            Case 310
                sAction = "GOA Request"
                sLMsg = ""
                sMsg = sPer & " has requested a GOA"

            Case 311
                sAction = "GOA Response"
                sLMsg = ""
                sMsg = sPer & " responded with: " & sOrgMsg

            Case 322
                sAction = "Obnolio Message"
                sLMsg = sOrgMsg
                sMsg = sPer & " has sent Obnolio a message"

            ' As with Accounting_Payroll, sMsg keeps its earlier value here.
            Case 323
                sAction = "GOA Response"
                sLMsg = ""

            Case 400
                sAction = "Digital Fetched"
                sLMsg = ""
                sMsg = "Fetched by " & sPer

        End Select

        Tech_Actions__Get_Type = sAction

    End Function


End Class
End Namespace
