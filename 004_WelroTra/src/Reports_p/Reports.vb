' Declares the public events of a class that inherits the SOAP HTTP client protocol from
' System.Web.Services, each typed by its own matching delegate. Callers attach handlers with
' AddHandler or WithEvents, and each event keeps its own handler list, so subscribing to one
' report event never delivers another's notifications.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The v2 and v3 marketing events are separate members, so a handler added to one is not
        ''' invoked when the other is raised.
        ''' </summary>
        Public Event report__Marketing_v2Completed As report__Marketing_v2CompletedEventHandler
        
        Public Event report__Marketing_v3Completed As report__Marketing_v3CompletedEventHandler
        
        ''' <summary>
        ''' The Tech, TechLS and numbered Tech shift variants each need their own subscription.
        ''' </summary>
        Public Event report__Tech_ShiftCompleted As report__Tech_ShiftCompletedEventHandler
        
        Public Event report__TechLS_ShiftCompleted As report__TechLS_ShiftCompletedEventHandler
        
        Public Event report__Tech_Shift_v2Completed As report__Tech_Shift_v2CompletedEventHandler
        
        Public Event report__Tech_Shift_v3Completed As report__Tech_Shift_v3CompletedEventHandler
        
        Public Event report__Tech_Shift_v4Completed As report__Tech_Shift_v4CompletedEventHandler
        
        ''' <summary>
        ''' Run_TestCompleted follows the same pattern as the report events, with its own delegate
        ''' type.
        ''' </summary>
        Public Event Run_TestCompleted As Run_TestCompletedEventHandler
        
        ''' <summary>
        ''' The Total variants are distinct from the plain Tech shift events above.
        ''' </summary>
        Public Event report__Tech_Shift__TotalCompleted As report__Tech_Shift__TotalCompletedEventHandler
        
        Public Event report__Tech_Shift__Total_v2Completed As report__Tech_Shift__Total_v2CompletedEventHandler
        
        Public Event report__LS_Shift_v2Completed As report__LS_Shift_v2CompletedEventHandler
        
        Public Event report_Dispatcher__RequestCompleted As report_Dispatcher__RequestCompletedEventHandler
        
        Public Event report__Techc_RequestCompleted As report__Techc_RequestCompletedEventHandler
        
        Public Event report__Techc_Request_v2Completed As report__Techc_Request_v2CompletedEventHandler
        
        Public Event report__Techc_Request_v3Completed As report__Techc_Request_v3CompletedEventHandler
        
        Public Event report__Techc_Request_v4Completed As report__Techc_Request_v4CompletedEventHandler
        
        ''' <summary>
        ''' The Detailed request events are separate from the summary Techc request events, and from
        ''' each other across version numbers.
        ''' </summary>
        Public Event report__Techc_Request__DetailedCompleted As report__Techc_Request__DetailedCompletedEventHandler
        
        Public Event report__Techc_Request__Detailed_v2Completed As report__Techc_Request__Detailed_v2CompletedEventHandler
        
        Public Event report__Techc_Request__Detailed_v3Completed As report__Techc_Request__Detailed_v3CompletedEventHandler
        
        Public Event report__CS_RequestCompleted As report__CS_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Handlers must reference this name exactly as declared, including the double underscore
        ''' before v2.
        ''' </summary>
        Public Event report__CS_Request__v2Completed As report__CS_Request__v2CompletedEventHandler
        
    End Class
    
End Namespace
