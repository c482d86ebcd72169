Option Strict Off
Option Explicit On

' Completion delegates of the Reports_p.reports web-service proxy, in the shape "Add Web Reference" generates.

Namespace Reports_p

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Dispatch_DVCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_DVCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Dispatch_HourlyCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_HourlyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Marketing_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Marketing_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Marketing_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Marketing_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_ShiftCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_ShiftCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__TechLS_ShiftCompletedEventHandler(ByVal sender As Object, ByVal e As report__TechLS_ShiftCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_Shift_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_Shift_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_Shift_v4CompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift_v4CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Run_TestCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_Shift__TotalCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift__TotalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_Shift__Total_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift__Total_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__LS_Shift_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__LS_Shift_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report_Dispatcher__RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report_Dispatcher__RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Techc_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Techc_Request_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Techc_Request_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Techc_Request_v4CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request_v4CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Techc_Request__DetailedCompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request__DetailedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Techc_Request__Detailed_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request__Detailed_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Techc_Request__Detailed_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request__Detailed_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CS_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CS_Request__v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_Request__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CS_Request__v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_Request__v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Dts_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dts_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Account_CompareCompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_CompareCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Account_Compare_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_Compare_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Account_Compare_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_Compare_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Commissions_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Commissions_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__paysummary_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__paysummary_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CycleTime_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CycleTime_InsertCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CycleTime_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CycleTime_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__CycleTime_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Locations_by_Dispatch_CenterCompletedEventHandler(ByVal sender As Object, ByVal e As Locations_by_Dispatch_CenterCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Event_LogCompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_LogCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Event_Log__By_Tech_IDCompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_Log__By_Tech_IDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Event_Log__By_Tech_ID_2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_Log__By_Tech_ID_2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Event_Log__Tech_DataCompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__Tech_DataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Event_Log__By_Tech_ID__E2ECompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__By_Tech_ID__E2ECompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Event_Log__By_Tech_ID__E2E_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__By_Tech_ID__E2E_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Quote_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Quote_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Accounting_ToDo_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Accounting_ToDo_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__BCM_DetailCompletedEventHandler(ByVal sender As Object, ByVal e As report__BCM_DetailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Excel_DetailCompletedEventHandler(ByVal sender As Object, ByVal e As report__Excel_DetailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Excel_Detail_PPCompletedEventHandler(ByVal sender As Object, ByVal e As report__Excel_Detail_PPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tax_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tax_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Dispatch_Count_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_Count_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Dispatch_RankingCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_RankingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_BreakdownCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_BreakdownCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown_v4CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown_v4CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown__LonCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__LonCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown__SpecialCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__SpecialCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown__Special_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__Special_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown__WebCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__WebCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_Breakdown__Web_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__Web_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Billing_800_CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_800_CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Location__TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As report__Location__TotalsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_EventsCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_EventsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Tech_Events_Collect_Call_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Events_Collect_Call_InfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Dispatch_CHourlyCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_CHourlyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__DisputesCompletedEventHandler(ByVal sender As Object, ByVal e As report__DisputesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Stored__PartsCompletedEventHandler(ByVal sender As Object, ByVal e As Stored__PartsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Invoiced__PartsCompletedEventHandler(ByVal sender As Object, ByVal e As Invoiced__PartsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SFA_Analysis__Page1CompletedEventHandler(ByVal sender As Object, ByVal e As SFA_Analysis__Page1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Digital_ReportCompletedEventHandler(ByVal sender As Object, ByVal e As report__Digital_ReportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Center_StatsCompletedEventHandler(ByVal sender As Object, ByVal e As Center_StatsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__RunCompletedEventHandler(ByVal sender As Object, ByVal e As report__RunCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__MarketingCompletedEventHandler(ByVal sender As Object, ByVal e As report__MarketingCompletedEventArgs)
    
End Namespace
