Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event report__BCM_DetailCompleted As report__BCM_DetailCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Excel_DetailCompleted As report__Excel_DetailCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Excel_Detail_PPCompleted As report__Excel_Detail_PPCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tax_RequestCompleted As report__Tax_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Dispatch_Count_RequestCompleted As report__Dispatch_Count_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Dispatch_RankingCompleted As report__Dispatch_RankingCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_BreakdownCompleted As report__Billing_BreakdownCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown_v2Completed As report__Billing_Breakdown_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown_v3Completed As report__Billing_Breakdown_v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown_v4Completed As report__Billing_Breakdown_v4CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown__LonCompleted As report__Billing_Breakdown__LonCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown__SpecialCompleted As report__Billing_Breakdown__SpecialCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown__Special_v2Completed As report__Billing_Breakdown__Special_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown__WebCompleted As report__Billing_Breakdown__WebCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_Breakdown__Web_v2Completed As report__Billing_Breakdown__Web_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Billing_800_Completed As report__Billing_800_CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Location__TotalsCompleted As report__Location__TotalsCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_EventsCompleted As report__Tech_EventsCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_Events_Collect_Call_InfoCompleted As report__Tech_Events_Collect_Call_InfoCompletedEventHandler
        
    End Class
    
End Namespace
