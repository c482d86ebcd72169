Option Strict Off
Option Explicit On

' Completion delegates of the LS_Detail_b.LS web-service proxy, in the shape "Add Web Reference" generates.

Namespace LS_Detail_b

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Company_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Company_InfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Company_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Company_InfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Comp_OthCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Comp_OthCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_MSA_ZipCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_MSA_ZipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Company_OthCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Company_OthCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_loc_ZipCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_loc_ZipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Loc_MSACompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Loc_MSACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Loc_MSACompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Loc_MSACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Loc_AddCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Loc_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Loc_AddCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Loc_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Lock_GenCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Lock_GenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Lock_ServCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Lock_ServCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Lock_GenCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Lock_GenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Lock_ServCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Lock_ServCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Oth_BillingCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Oth_BillingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Oth_BillingCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Oth_BillingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Oth__DispCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Oth__DispCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Oth_DispCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Oth_DispCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_Oth__ShipCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_Oth__ShipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_Oth_ShipCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_Oth_ShipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Load_PartsCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Load_PartsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__Save_PartsCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__Save_PartsCompletedEventArgs)
    
End Namespace
