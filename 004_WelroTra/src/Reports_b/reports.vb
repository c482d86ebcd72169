Option Strict Off
Option Explicit On

Namespace Reports_b
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event report__TechLS_ShiftCompleted As report__TechLS_ShiftCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_Shift_v2Completed As report__Tech_Shift_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_Shift_v3Completed As report__Tech_Shift_v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_Shift_v4Completed As report__Tech_Shift_v4CompletedEventHandler
        
        '''<remarks/>
        Public Event Run_TestCompleted As Run_TestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_Shift__TotalCompleted As report__Tech_Shift__TotalCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_Shift__Total_v2Completed As report__Tech_Shift__Total_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__LS_Shift_v2Completed As report__LS_Shift_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report_Dispatcher__RequestCompleted As report_Dispatcher__RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Techc_RequestCompleted As report__Techc_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Techc_Request_v2Completed As report__Techc_Request_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Techc_Request_v3Completed As report__Techc_Request_v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Techc_Request_v4Completed As report__Techc_Request_v4CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Techc_Request__DetailedCompleted As report__Techc_Request__DetailedCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Techc_Request__Detailed_v2Completed As report__Techc_Request__Detailed_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Techc_Request__Detailed_v3Completed As report__Techc_Request__Detailed_v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__CS_RequestCompleted As report__CS_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__CS_Request__v2Completed As report__CS_Request__v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__CS_Request__v3Completed As report__CS_Request__v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Dts_RequestCompleted As report__Dts_RequestCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Account_CompareCompleted As report__Account_CompareCompletedEventHandler
    End Class
    
End Namespace
