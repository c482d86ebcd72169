Namespace PRIRELOR.Loggingx
''' <summary>
''' The call event log. Its action codes are stored with each entry (Logger.Tech_Activity__Insert,
''' Call__Detail.update_Event_Log) and read back by Event_Log__Detail and mod_CallInfo.
''' </summary>
Public Class Event_Log
    Public Enum Tech_Actions As Integer
        Accept = 1
        Accept_Enroute = 2
        Enroute = 3
        Onsite = 4
        Completed = 5
        Removed = 6
        Released = 7
        Approaching = 8
        Dispatched = 10
        Messages = 20
        Notes = 21
        ETA_Request = 22
        Marked_Cancelled = 23
        Resent = 24
        Changed_Call = 25
        ETA_Updates = 26
        ''' <summary>D_ codes mirror the tech codes plus 30.</summary>
        Directed = 31
        D_Accept_Enroute = 32
        D_Enroute = 33
        D_Onsite = 34
        D_Completed = 35
        D_Scheduled = 36
        D_Call_Required = 37
        ''' <summary>Event_Log__Detail shows 40 and 41 as SMS and phone call to the customer.</summary>
        SMS_to_Customer = 40
        Phone_Call_to_Customer = 41
        Automated_Resend__Thirty_Min_Reminder = 51
        Automated_Resend__Five_Min_Reminder = 52
        Automated_Resend__Ten_Min_Reminder = 53
        Automated_Resend__LS_Reminder = 54
        Automated_ETA_Request = 55
        Automated_Activation = 60
        Digital__Request = 80
        Midnight_Marker = 90
        ''' <summary>
        ''' 100 to 102 and 200 to 203 are the older codes that Event_Log__Detail.Interaction__Setup
        ''' turns into the 110 and 210 codes below.
        ''' </summary>
        Old_Eventlog = 100
        Opened_Desktop = 110
        Opened_App = 111
        Received_App = 112
        Accounting_Payroll = 200
        Accounts_Receivable = 201
        Email__Sent__Resend = 210
        Email__Sent__All = 211
        Email__Sent__From_Accept = 212
        Email__Sent__From_Direct = 213
        CC_Link__Sent__Email = 220
        CC_Link__Sent__SMS = 221
        AP_Pro__Changed = 230
        AP_7__Changed = 231
    End Enum
End Class
End Namespace
