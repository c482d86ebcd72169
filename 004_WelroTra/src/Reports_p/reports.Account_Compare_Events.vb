Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event report__CS_Request__v3Completed As report__CS_Request__v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Dts_RequestCompleted As report__Dts_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Account_CompareCompleted As report__Account_CompareCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Account_Compare_v2Completed As report__Account_Compare_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Account_Compare_v3Completed As report__Account_Compare_v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Commissions_RequestCompleted As report__Commissions_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__paysummary_RequestCompleted As report__paysummary_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__CycleTime_UpdateCompleted As report__CycleTime_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event report__CycleTime_InsertCompleted As report__CycleTime_InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event report__CycleTime_DeleteCompleted As report__CycleTime_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event report__CycleTime_LoadCompleted As report__CycleTime_LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event report__CycleTime_RequestCompleted As report__CycleTime_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event Locations_by_Dispatch_CenterCompleted As Locations_by_Dispatch_CenterCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Event_LogCompleted As report__Event_LogCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Event_Log__By_Tech_IDCompleted As report__Event_Log__By_Tech_IDCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Event_Log__By_Tech_ID_2Completed As report__Event_Log__By_Tech_ID_2CompletedEventHandler
        
        '''<remarks/>
        Public Event Event_Log__Tech_DataCompleted As Event_Log__Tech_DataCompletedEventHandler
        
        '''<remarks/>
        Public Event Event_Log__By_Tech_ID__E2ECompleted As Event_Log__By_Tech_ID__E2ECompletedEventHandler
        
        '''<remarks/>
        Public Event Event_Log__By_Tech_ID__E2E_v2Completed As Event_Log__By_Tech_ID__E2E_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Quote_RequestCompleted As report__Quote_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Accounting_ToDo_RequestCompleted As report__Accounting_ToDo_RequestCompletedEventHandler
    End Class
    
End Namespace
