Option Strict Off
Option Explicit On

' Callback fields and Completed events of the Reports_p.reports proxy that its other pieces use but do not declare.

Namespace Reports_p
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field from here to the end is a System.Threading.SendOrPostCallback, a delegate
        ''' that takes a single Object state argument. None has an initializer, so each holds
        ''' Nothing until it is assigned. Each field's name shares its operation stem with a
        ''' ...CompletedEventHandler delegate in Reference.Delegates.vb; for example,
        ''' report__Dispatch_CHourly pairs with report__Dispatch_CHourlyCompletedEventHandler.
        ''' </summary>
        Private report__Dispatch_CHourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__DisputesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Stored__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Invoiced__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SFA_Analysis__Page1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Digital_ReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Center_StatsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__RunOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The first nine fields, report__Dispatch_CHourly through report__Marketing, line up
        ''' one-to-one and in the same order with the nine Completed events declared at the end of
        ''' this class.
        ''' </summary>
        Private report__MarketingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each numbered variant, such as report__Marketing_v2 and report__Marketing_v3, has its
        ''' own field and its own delegate type. Assigning or replacing the callback for one version
        ''' leaves the base operation and the other versions untouched.
        ''' </summary>
        Private report__Marketing_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Marketing_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__TechLS_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift_v4OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Run_TestCompletedEventHandler takes a plain
        ''' System.ComponentModel.AsyncCompletedEventArgs, while the other delegates here take an
        ''' operation-specific args type. A handler for this completion therefore sees only Error,
        ''' Cancelled and UserState, with no Result value.
        ''' </summary>
        Private Run_TestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift__TotalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift__Total_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__LS_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report_Dispatcher__RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request_v4OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ...Detailed family runs from the base name through v3, one field per version, kept
        ''' separate from the report__Techc_Request through v4 fields above it.
        ''' </summary>
        Private report__Techc_Request__DetailedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request__Detailed_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request__Detailed_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CS_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CS_Request__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CS_Request__v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dts_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Account_CompareOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Account_Compare_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Account_Compare_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Commissions_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__paysummary_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The five CycleTime operations (Update, Insert, Delete, Load, Request) each get their own
        ''' callback field and their own delegate type. A completion callback for an insert and one
        ''' for a delete are never shared through a single field.
        ''' </summary>
        Private report__CycleTime_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Locations_by_Dispatch_CenterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_LogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_Log__By_Tech_IDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_Log__By_Tech_ID_2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Event_Log__Tech_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Event_Log__By_Tech_ID__E2EOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Event_Log__By_Tech_ID__E2E_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Quote_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Accounting_ToDo_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__BCM_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Excel_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Excel_Detail_PPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tax_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_Count_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_RankingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' report__Billing_Breakdown has the largest group of variants: v2 to v4, __Lon, __Special,
        ''' __Special_v2, __Web and __Web_v2. Each variant keeps a distinct field and a distinct
        ''' delegate type, so a change to one variant's callback does not reach the others.
        ''' </summary>
        Private report__Billing_BreakdownOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown_v4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__LonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__SpecialOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__Special_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__WebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__Web_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing underscore in report__Billing_800_ is part of the name and must match
        ''' report__Billing_800_CompletedEventHandler in Reference.Delegates.vb. Renaming one side
        ''' alone would break that pairing by stem.
        ''' </summary>
        Private report__Billing_800_OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Location__TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_EventsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last callback field. Like every field above it, it is Private, so only
        ''' members of the partial reports class can read or assign it.
        ''' </summary>
        Private report__Tech_Events_Collect_Call_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Event report__Dispatch_CHourlyCompleted As report__Dispatch_CHourlyCompletedEventHandler
        
        '''<remarks/>
        Public Event report__DisputesCompleted As report__DisputesCompletedEventHandler
        
        '''<remarks/>
        Public Event Stored__PartsCompleted As Stored__PartsCompletedEventHandler
        
        '''<remarks/>
        Public Event Invoiced__PartsCompleted As Invoiced__PartsCompletedEventHandler
        
        '''<remarks/>
        Public Event SFA_Analysis__Page1Completed As SFA_Analysis__Page1CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Digital_ReportCompleted As report__Digital_ReportCompletedEventHandler
        
        '''<remarks/>
        Public Event Center_StatsCompleted As Center_StatsCompletedEventHandler
        
        '''<remarks/>
        Public Event report__RunCompleted As report__RunCompletedEventHandler
        
        '''<remarks/>
        Public Event report__MarketingCompleted As report__MarketingCompletedEventHandler
        
    End Class
    
End Namespace
