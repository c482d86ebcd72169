Option Strict Off
Option Explicit On

' Completion delegates of the bravebex_b.bravebex web-service proxy, in the shape "Add Web Reference" generates.

Namespace bravebex_b

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Check_AccountCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Check_AccountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Update_EventsCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Update_EventsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Update_RatesCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Update_RatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Change__ScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Change__ScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Change__StatusCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Change__StatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Close_CallCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Close_CallCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Get_CallListCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Get_CallListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Get_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Get_CallsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Get_Calls_SearchCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Get_Calls_SearchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__SendEmailCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__SendEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Add_CallCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Add_CallCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Update_CallbCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Update_CallbCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Get_ListCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Get_ListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Get_ProvidersCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Get_ProvidersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Get_ProviderCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Get_ProviderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Report__BillingCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Report__BillingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Report__Billing_BilledCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Report__Billing_BilledCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Report__Billing_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Report__Billing_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BRAVEBEX__Account_Pricing_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As BRAVEBEX__Account_Pricing_LoadCompletedEventArgs)
    
End Namespace
