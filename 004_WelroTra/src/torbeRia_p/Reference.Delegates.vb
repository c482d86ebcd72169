Option Strict Off
Option Explicit On

' Completion delegates of the torbeRia_p.Service1 web-service proxy, in the shape "Add Web Reference" generates.

Namespace torbeRia_p

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Discount_Promotions__Load_AllCompletedEventHandler(ByVal sender As Object, ByVal e As Discount_Promotions__Load_AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CC__CheckCompletedEventHandler(ByVal sender As Object, ByVal e As CC__CheckCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CC__LoginCompletedEventHandler(ByVal sender As Object, ByVal e As CC__LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CC__ApproveCompletedEventHandler(ByVal sender As Object, ByVal e As CC__ApproveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CC__DeclineCompletedEventHandler(ByVal sender As Object, ByVal e As CC__DeclineCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CC__Approve_v2CompletedEventHandler(ByVal sender As Object, ByVal e As CC__Approve_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CC__Decline_v2CompletedEventHandler(ByVal sender As Object, ByVal e As CC__Decline_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub App_Tracker__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As App_Tracker__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__Pull_RangeCompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__Pull_RangeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__Pull_Range_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__Pull_Range_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__Load_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__Load_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__Load_TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__Load_TotalsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__Load_Totals__By_dateCompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__Load_Totals__By_dateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__Load_Totals__By_date__v3CompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__Load_Totals__By_date__v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Punch_Points__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Punch_Points__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load_Personnel_SEC_Ver_3CompletedEventHandler(ByVal sender As Object, ByVal e As Load_Personnel_SEC_Ver_3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load_Personnel_SEC_Ver_4CompletedEventHandler(ByVal sender As Object, ByVal e As Load_Personnel_SEC_Ver_4CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Closeout__Dispatch__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Closeout__Dispatch__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_account__SignupCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_account__SignupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Email_SubmitCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Event_Log__Add_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__Add_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GPS__Keys__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As GPS__Keys__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GPS__Keys__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As GPS__Keys__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GPS__Keys__Is_ActiveCompletedEventHandler(ByVal sender As Object, ByVal e As GPS__Keys__Is_ActiveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GPS__Keys__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As GPS__Keys__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GPS__Keys__CancelCompletedEventHandler(ByVal sender As Object, ByVal e As GPS__Keys__CancelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GPS__Keys__Update_DeviceCompletedEventHandler(ByVal sender As Object, ByVal e As GPS__Keys__Update_DeviceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ZipCodes__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As ZipCodes__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ZipCodes__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As ZipCodes__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ZipCodes__Load_SingleCompletedEventHandler(ByVal sender As Object, ByVal e As ZipCodes__Load_SingleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ZipCodes__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As ZipCodes__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ZipCodes__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As ZipCodes__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Per_Devices__Allowed__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Per_Devices__Allowed__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Per_Devices__Allowed__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Per_Devices__Allowed__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Per_Devices__Allowed__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Per_Devices__Allowed__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Per_Devices__Registrants__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Per_Devices__Registrants__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Per_Devices__Registrants__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Per_Devices__Registrants__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub InventoryCompletedEventHandler(ByVal sender As Object, ByVal e As InventoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Update__Admin_Area__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Update__Admin_Area__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Delete__Admin_Area_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Delete__Admin_Area_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Pull_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Pull_CallsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Pull_Calls__v2CompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Pull_Calls__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Save_CallCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Save_CallCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Save_Call_v2CompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Save_Call_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Acc_Mgr__ImportCompletedEventHandler(ByVal sender As Object, ByVal e As Acc_Mgr__ImportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Report__DelCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__DelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Report__Del_yrCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__Del_yrCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Report__BadDebtCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__BadDebtCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__Report__OldCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__Report__OldCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__SubItems__FetchCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__FetchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__SubItems__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__SubItems__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AccMgr__SubItems__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounting_Payroll__Load_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Load_CallsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounting_Payroll__Load_Calls__By_LocCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounting_Payroll__Update_CallCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Update_CallCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounting_Payroll__Update_Call__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Update_Call__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub SubArea_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As SubArea_AddNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__Update_DLocsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_DLocsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Dispatch_Center__Update_SettingsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_SettingsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Logging__Mini_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As Logging__Mini_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Logging__Mini_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Logging__Mini_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub complaint__FetchCompletedEventHandler(ByVal sender As Object, ByVal e As complaint__FetchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub complaint__Fetch_v2CompletedEventHandler(ByVal sender As Object, ByVal e As complaint__Fetch_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__Auth_AdjustmentCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__Auth_AdjustmentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__Auth_Adjustment__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__Auth_Adjustment__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__Auth_Adjustment__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__Auth_Adjustment__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__Auth_Adjustment__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__Auth_Adjustment__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Goa_Add_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Goa_Add_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Goa_Add_New__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Goa_Add_New__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Goa_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Goa_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Goa_Conlist_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Goa_Conlist_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Goa_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Goa_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billing__PullCallsCompletedEventHandler(ByVal sender As Object, ByVal e As Billing__PullCallsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__SearchCompletedEventHandler(ByVal sender As Object, ByVal e As Call__SearchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Search_2CompletedEventHandler(ByVal sender As Object, ByVal e As Call__Search_2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Search_HistoricalCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Search_HistoricalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Search_3CompletedEventHandler(ByVal sender As Object, ByVal e As Call__Search_3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Search_4CompletedEventHandler(ByVal sender As Object, ByVal e As Call__Search_4CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__PulsarCompletedEventHandler(ByVal sender As Object, ByVal e As Load__PulsarCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Check__Pulsar_VersionCompletedEventHandler(ByVal sender As Object, ByVal e As Check__Pulsar_VersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Pulsar__SaveCompletedEventHandler(ByVal sender As Object, ByVal e As Pulsar__SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Pulsar__Save__FinishedCompletedEventHandler(ByVal sender As Object, ByVal e As Pulsar__Save__FinishedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Deposits_Expenses__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Deposits_Expenses__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Deposits_Expenses__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Deposits_Expenses__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Deposits_Expenses__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Deposits_Expenses__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Deposits_Expenses__RemoveCompletedEventHandler(ByVal sender As Object, ByVal e As Deposits_Expenses__RemoveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Deposits_Expenses__Update_CommentsCompletedEventHandler(ByVal sender As Object, ByVal e As Deposits_Expenses__Update_CommentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub memos__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As memos__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub memos__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As memos__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Sheets__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Sheets__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Sheets__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Sheets__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Sheets__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Sheets__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Sheets__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Sheets__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Sheets__Load_TitlesCompletedEventHandler(ByVal sender As Object, ByVal e As Sheets__Load_TitlesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Discount_Promotions__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Discount_Promotions__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Discount_Promotions__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Discount_Promotions__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Discount_Promotions__LookupCompletedEventHandler(ByVal sender As Object, ByVal e As Discount_Promotions__LookupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Discount_Promotions__Lookup_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Discount_Promotions__Lookup_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Discount_Promotions__Lookup_v3CompletedEventHandler(ByVal sender As Object, ByVal e As Discount_Promotions__Lookup_v3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Discount_Promotions__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Discount_Promotions__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As Report_InfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report_ThisCompletedEventHandler(ByVal sender As Object, ByVal e As Report_ThisCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Send_AlertCompletedEventHandler(ByVal sender As Object, ByVal e As Send_AlertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report_IssueCompletedEventHandler(ByVal sender As Object, ByVal e As Report_IssueCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub DB__GetDateCompletedEventHandler(ByVal sender As Object, ByVal e As DB__GetDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Changes__Check_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Changes__Check_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Changes__GetNewCompletedEventHandler(ByVal sender As Object, ByVal e As Changes__GetNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Changes__GetNew_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Changes__GetNew_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Login__SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Login__SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Login_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As Login_CodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Login_CodeONLYCompletedEventHandler(ByVal sender As Object, ByVal e As Login_CodeONLYCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub remote_checker__New_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As remote_checker__New_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Add_New_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_New_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Add_New_Secure__FloatCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_New_Secure__FloatCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Add_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CallQuote__Add_NewCompletedEventHandler(ByVal sender As Object, ByVal e As CallQuote__Add_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub CallQuote__Add_New__FloaterCompletedEventHandler(ByVal sender As Object, ByVal e As CallQuote__Add_New__FloaterCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Cal__Add_IntoDBCompletedEventHandler(ByVal sender As Object, ByVal e As Cal__Add_IntoDBCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Cal__Add_IntoDBbCompletedEventHandler(ByVal sender As Object, ByVal e As Cal__Add_IntoDBbCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Add_IntoDBCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_IntoDBCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call__Add_NotesCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_NotesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Complaint__Send_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Complaint__Send_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Complaint__Save_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Complaint__Save_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Fax__Save_FaxCompletedEventHandler(ByVal sender As Object, ByVal e As Fax__Save_FaxCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Fax__Pull_Faxes_SQLCompletedEventHandler(ByVal sender As Object, ByVal e As Fax__Pull_Faxes_SQLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Fax__Pull_Faxes_2__SQLCompletedEventHandler(ByVal sender As Object, ByVal e As Fax__Pull_Faxes_2__SQLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Fetch_CallCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Fetch_CallCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Live_Calls__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Live_Calls__GetData_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Live_Calls__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Live_Calls__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Closed_Calls__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Closed_Calls__GetData_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__MapCompletedEventHandler(ByVal sender As Object, ByVal e As Load__MapCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Save__MapCompletedEventHandler(ByVal sender As Object, ByVal e As Save__MapCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Location_ListCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Location_ListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Locations__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Locations__GetData_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Locations__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Locations__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Location__Update__Mapped_ZonesCompletedEventHandler(ByVal sender As Object, ByVal e As Location__Update__Mapped_ZonesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Location__Load__Contact_NumbersCompletedEventHandler(ByVal sender As Object, ByVal e As Location__Load__Contact_NumbersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Location__Load__Mapped_ZonesCompletedEventHandler(ByVal sender As Object, ByVal e As Location__Load__Mapped_ZonesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Accounts__DisabledCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Accounts__DisabledCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__ServicesCompletedEventHandler(ByVal sender As Object, ByVal e As Load__ServicesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Live_BB__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Live_BB__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Sub_Areas__GetHeadersCompletedEventHandler(ByVal sender As Object, ByVal e As Sub_Areas__GetHeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Sub_Areas__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Sub_Areas__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Stored__PersonnelCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Stored__PersonnelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Personnel__GetHeaders_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Personnel__GetHeaders_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Personnel__GetHeaders_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Personnel__GetHeaders_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Personnel__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Personnel__GetData_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Personnel__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Personnel__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__GetHeaders_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__GetHeaders_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__GetHeadersCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__GetHeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__GetData_SecureCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts__GetData_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Accounts__GetData_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts_Payable__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts_Payable__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts_Payable__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts_Payable__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts_Payable__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts_Payable__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Accounts_Payable__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Accounts_Payable__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Makes__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Makes__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Models__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Models__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__SVP__GetHeadersCompletedEventHandler(ByVal sender As Object, ByVal e As Load__SVP__GetHeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__SVP__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__SVP__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Access_Profiles__GetData_2CompletedEventHandler(ByVal sender As Object, ByVal e As Load__Access_Profiles__GetData_2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Access_Profiles__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Access_Profiles__GetDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Accounts__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Accounts__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Profiles__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Profiles__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Profiles__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Profiles__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Profiles__Insert__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Profiles__Insert__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Profiles__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Profiles__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Profiles__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Profiles__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Profiles__Load_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Profiles__Load_v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Accounts__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Accounts__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Accounts__Insert__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Accounts__Insert__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Accounts__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Accounts__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Accounts__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Accounts__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Accounts__Load__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Accounts__Load__v2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billable_Location_800__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Billable_Location_800__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Change_Call__Add_NotesCompletedEventHandler(ByVal sender As Object, ByVal e As Change_Call__Add_NotesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Change_Call__TUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Change_Call__TUpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Change_Call__NotesCompletedEventHandler(ByVal sender As Object, ByVal e As Change_Call__NotesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub AddNew__Admin_Area__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As AddNew__Admin_Area__GetDataCompletedEventArgs)
    
End Namespace
