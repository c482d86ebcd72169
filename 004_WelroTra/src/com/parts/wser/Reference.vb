' Declares the event-handler delegate types for load, insert, update and parts-totals report
' completion. Each takes an Object sender and its own event-args type.
Namespace com.parts.wser
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LoadCompletedEventHandler(ByVal sender As Object, ByVal e As LoadCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub InsertCompletedEventHandler(ByVal sender As Object, ByVal e As InsertCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCompletedEventArgs)
    
    ''' <summary>
    ''' These delegates are distinct types from any same-named ones in other namespaces, so handlers
    ''' must use the types declared in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub report__Parts_Totals_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As report__Parts_Totals_LoadCompletedEventArgs)
    
End Namespace
