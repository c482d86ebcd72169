Option Strict Off
Option Explicit On

' Completion delegates of the evrivik.WebService1 web-service proxy, in the shape "Add Web Reference" generates.

Namespace evrivik

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_SC_Scheduled_NewCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_SC_Scheduled_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_SC_Scheduled_GetCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_SC_Scheduled_GetCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SC__Update_Scheduled_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As SC__Update_Scheduled_CallsCompletedEventArgs)
    
End Namespace
