Option Strict Off
Option Explicit On

' Completion delegates of the Other_b.other web-service proxy, in the shape "Add Web Reference" generates.

Namespace Other_b

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Lanrilix_D_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As Lanrilix_D_AddNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SubArea_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As SubArea_AddNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__Load_v3CompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Load_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__Update_DLocsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_DLocsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__Update_FLocsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_FLocsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__Update_SettingsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_SettingsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__Update_Settings_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_Settings_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Lost_Username_PasswordCompletedEventHandler(ByVal sender As Object, ByVal e As Lost_Username_PasswordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__New_FileCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__New_FileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__WS__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__WS__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__WS__Check_OutCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__Check_OutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__WS__Load__SingleCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__Load__SingleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__WS__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Group__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Group__RemoveCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__RemoveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Group__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Group__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Update_WebVisitCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Update_WebVisitCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Reminders__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Reminders__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Reminders__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Reminders__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Reminders__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Reminders__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Personnel__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__GetData_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Personnel__GetData_Secure__NewCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__GetData_Secure__NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Personnel__Update_DepartmentCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__Update_DepartmentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Personnel__Update_FranchiseeCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__Update_FranchiseeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Personnel__Update_Franchisee_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__Update_Franchisee_InfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__BroadcastCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__BroadcastCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Broadcast_ByCoCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Broadcast_ByCoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Broadcast_ByCo__NewCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Broadcast_ByCo__NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Login__SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Login__SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Login__Secure_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Login__Secure_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Projects__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Projects__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Projects__Load__SingleCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Projects__Load__SingleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Projects__Check_ProgressCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Projects__Check_ProgressCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Franminder__Load__Personnel__GetHeaders_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Load__Personnel__GetHeaders_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Complaints__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Complaints__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub This_VersionCompletedEventHandler(ByVal sender As Object, ByVal e As This_VersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SOP__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As SOP__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SOP__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As SOP__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SOP__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As SOP__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Log_Actions__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Log_Actions__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CSS__LoginCompletedEventHandler(ByVal sender As Object, ByVal e As CSS__LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CSS__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As CSS__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BCM__Raw_InsertCompletedEventHandler(ByVal sender As Object, ByVal e As BCM__Raw_InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub BCM__Total_CountCompletedEventHandler(ByVal sender As Object, ByVal e As BCM__Total_CountCompletedEventArgs)
    
End Namespace
