Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    ''' <summary>
    ''' Handler signatures for the asynchronous completion events of the torbeRia service. Each e
    ''' argument carries the call's result together with its Error, Cancelled and UserState values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__Pull_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Pull_CallsCompletedEventArgs)
    
    ''' <summary>
    ''' The v2 operation has its own handler type, so code attached to the original Pull_Calls
    ''' completion is never raised for v2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__Pull_Calls__v2CompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Pull_Calls__v2CompletedEventArgs)
    
    ''' <summary>
    ''' Handlers for the BadDebt report completion take this signature, with e typed as
    ''' AccMgr__Report__BadDebtCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__Report__BadDebtCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__BadDebtCompletedEventArgs)
    
    ''' <summary>
    ''' The Del report completion uses this handler type. Its e type is separate from the one used
    ''' by Del_yr.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__Report__DelCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__DelCompletedEventArgs)
    
    ''' <summary>
    ''' The Del_yr report has its own handler type, so a Del handler is never invoked for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__Report__Del_yrCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__Del_yrCompletedEventArgs)
    
    ''' <summary>
    ''' This is the handler signature for the Old report completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__Report__OldCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__OldCompletedEventArgs)
    
    ''' <summary>
    ''' This is the handler signature for the Save_Call completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__Save_CallCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Save_CallCompletedEventArgs)
    
    ''' <summary>
    ''' Each SubItems operation (Delete, Fetch, Insert and Update) has its own handler type. This
    ''' one is for Delete.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__SubItems__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__DeleteCompletedEventArgs)
    
    ''' <summary>
    ''' This is the handler signature for the SubItems Fetch completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__SubItems__FetchCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__FetchCompletedEventArgs)
    
    ''' <summary>
    ''' This is the handler signature for the SubItems Insert completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__SubItems__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__InsertCompletedEventArgs)
    
    ''' <summary>
    ''' This is the handler signature for the SubItems Update completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AccMgr__SubItems__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__UpdateCompletedEventArgs)
    
    ''' <summary>
    ''' The By_Loc variant likewise gets its own handler type and event argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Accounting_Payroll__Load_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Load_CallsCompletedEventArgs)
    
    ''' <summary>
    ''' This is separate from Accounting_Payroll__Load_CallsCompletedEventHandler, so each event
    ''' accepts only handlers of its own type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Accounting_Payroll__Load_Calls__By_LocCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs)
    
End Namespace
