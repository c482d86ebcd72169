Option Strict Off
Option Explicit On

' Completion delegates of the Reports_t.reports web-service proxy, in the shape "Add Web Reference" generates.

Namespace Reports_t

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Stored__PartsCompletedEventHandler(ByVal sender As Object, ByVal e As Stored__PartsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report_Dispatcher__RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report_Dispatcher__RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Account_CompareCompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_CompareCompletedEventArgs)
    
End Namespace
