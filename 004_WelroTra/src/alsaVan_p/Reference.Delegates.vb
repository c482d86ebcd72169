Option Strict Off
Option Explicit On

' Completion delegates of the alsaVan_p.Service1 web-service proxy, in the shape "Add Web Reference" generates.

Namespace alsaVan_p

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__BRAVEBEX_Breakout_Get_SourceCompletedEventHandler(ByVal sender As Object, ByVal e As Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__BRAVEBEX_Call_TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As Report__BRAVEBEX_Call_TotalsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__BRAVEBEX_Get_ProvidersCompletedEventHandler(ByVal sender As Object, ByVal e As Report__BRAVEBEX_Get_ProvidersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Vehicle_Open_Breakdown_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Call_Type_Breakdown_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Call_Type_Breakdown_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Admin_Call_Type_Breakdown_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Admin_Call_Type_Breakdown_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_per__New_PersonnelCompletedEventHandler(ByVal sender As Object, ByVal e As LON_per__New_PersonnelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_per_Load_Acc_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As LON_per_Load_Acc_InfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_per__Check_LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LON_per__Check_LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per_Acc_Info_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As per_Acc_Info_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__Check_LoginCompletedEventHandler(ByVal sender As Object, ByVal e As per__Check_LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__Check_UserNameCompletedEventHandler(ByVal sender As Object, ByVal e As per__Check_UserNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_per__Skill_Set_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As LON_per__Skill_Set_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_per__Skill_Set_Check_Boxes_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As LON_per__Skill_Set_Check_Boxes_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_per__Skill_Set_Subs_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As LON_per__Skill_Set_Subs_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_per__Skill_Set_Subs_Subs_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As LON_per__Skill_Set_Subs_Subs_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON_Skillsets_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As LON_Skillsets_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON__PER_Pull_Skill_Set_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As LON__PER_Pull_Skill_Set_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON__PER_Skill_Set_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As LON__PER_Skill_Set_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LON__Add_New_SkillsetCompletedEventHandler(ByVal sender As Object, ByVal e As LON__Add_New_SkillsetCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Billing__Pull_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As Billing__Pull_CallsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__TodayCompletedEventHandler(ByVal sender As Object, ByVal e As Report__TodayCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Check_Login_AlsaVanCompletedEventHandler(ByVal sender As Object, ByVal e As Check_Login_AlsaVanCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub TNL__Send_EmailCompletedEventHandler(ByVal sender As Object, ByVal e As TNL__Send_EmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Spammer__Send_EmailCompletedEventHandler(ByVal sender As Object, ByVal e As Spammer__Send_EmailCompletedEventArgs)
    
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub acc_Load_AccountsCompletedEventHandler(ByVal sender As Object, ByVal e As acc_Load_AccountsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub acc_Add_New_AccountsCompletedEventHandler(ByVal sender As Object, ByVal e As acc_Add_New_AccountsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub acc_Update_AccountsCompletedEventHandler(ByVal sender As Object, ByVal e As acc_Update_AccountsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub acc_Delete_AccountsCompletedEventHandler(ByVal sender As Object, ByVal e As acc_Delete_AccountsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__Call_Mistakes_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As per__Call_Mistakes_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__Call_Mistakes_AddCompletedEventHandler(ByVal sender As Object, ByVal e As per__Call_Mistakes_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__Call_Mistakes_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As per__Call_Mistakes_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__extra_info_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As per__extra_info_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__extra_info_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__extra_info_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__extra_info_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As per__extra_info_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub lsd__extra_info_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As lsd__extra_info_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__adv_WU_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As per__adv_WU_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__adv_WU_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As per__adv_WU_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__adv_Evaluations_AddCompletedEventHandler(ByVal sender As Object, ByVal e As per__adv_Evaluations_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub per__adv_Evaluations_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As per__adv_Evaluations_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Request_Report_per__adv_EvaluationsCompletedEventHandler(ByVal sender As Object, ByVal e As Request_Report_per__adv_EvaluationsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Request_Report_per__adv_Group_EvaluationsCompletedEventHandler(ByVal sender As Object, ByVal e As Request_Report_per__adv_Group_EvaluationsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub disp__Call_Report_TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As disp__Call_Report_TotalsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub disp__Call_Hourly_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As disp__Call_Hourly_RequestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub disp__Error_Report_TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As disp__Error_Report_TotalsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub disp__Error_Report_Count_TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As disp__Error_Report_Count_TotalsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub disp__Average_AcceptsCompletedEventHandler(ByVal sender As Object, ByVal e As disp__Average_AcceptsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub call_Error_Manager__Pull_ErrorsCompletedEventHandler(ByVal sender As Object, ByVal e As call_Error_Manager__Pull_ErrorsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub call_Error_Manager__Save_NotesCompletedEventHandler(ByVal sender As Object, ByVal e As call_Error_Manager__Save_NotesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Parts_Per_Tech_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Parts_Per_Tech_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Parts_Totals_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Parts_Totals_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Logs__LocationCompletedEventHandler(ByVal sender As Object, ByVal e As Logs__LocationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Logs__Location_Shutdown_InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Logs__Location_Shutdown_InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Logs__Location_Shutdown__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Logs__Location_Shutdown__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Royalty_Totals_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Royalty_Totals_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__SubArea_VolumeCompletedEventHandler(ByVal sender As Object, ByVal e As Report__SubArea_VolumeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__SubArea_StatusCompletedEventHandler(ByVal sender As Object, ByVal e As Report__SubArea_StatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Tech_Completed_Calls_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Tech_Completed_Calls_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Tech_Completed_Calls_Load_IICompletedEventHandler(ByVal sender As Object, ByVal e As Report__Tech_Completed_Calls_Load_IICompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Tech_Update_Completed_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Tech_Update_Completed_CallsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub LOG__Payroll_ChangesCompletedEventHandler(ByVal sender As Object, ByVal e As LOG__Payroll_ChangesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Log_Payroll_Changes_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Log_Payroll_Changes_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__SEM_Calls_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__SEM_Calls_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Admin_SEM_Calls_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Admin_SEM_Calls_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Pulsar_BillingCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Pulsar_BillingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__Pulsar_Billing_DoneCompletedEventHandler(ByVal sender As Object, ByVal e As Report__Pulsar_Billing_DoneCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call_Alerts_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Call_Alerts_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call_Alerts_AddCompletedEventHandler(ByVal sender As Object, ByVal e As Call_Alerts_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call_Alerts_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Call_Alerts_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Call_Alerts_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Call_Alerts_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Load__Makes_Get_DataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Makes_Get_DataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__BRAVEBEX_Total_Calls_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__BRAVEBEX_Total_Calls_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Report__BRAVEBEX_Dispatcher_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Report__BRAVEBEX_Dispatcher_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Email_NoteCompletedEventHandler(ByVal sender As Object, ByVal e As Email_NoteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub run_me_bitchCompletedEventHandler(ByVal sender As Object, ByVal e As run_me_bitchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_account__SignupCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_account__SignupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar__Special_Accounts_AssignCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar__Special_Accounts_AssignCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_Get_DisputedCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_Get_DisputedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_LS_Scheduled_NewCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_LS_Scheduled_NewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_LS__Set_ActionCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_LS__Set_ActionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_LS__Set_TechCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_LS__Set_TechCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_LS__Set_QuoteCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_LS__Set_QuoteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_LS__Set_NotesCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_LS__Set_NotesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub pulsar_LS_Scheduled_GetCompletedEventHandler(ByVal sender As Object, ByVal e As pulsar_LS_Scheduled_GetCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub misc_ServerTimeCompletedEventHandler(ByVal sender As Object, ByVal e As misc_ServerTimeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub misc_Models_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As misc_Models_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub misc_Makes_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As misc_Makes_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Login_CheckCompletedEventHandler(ByVal sender As Object, ByVal e As Login_CheckCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_VersionCompletedEventHandler(ByVal sender As Object, ByVal e As times_VersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_UsernameCompletedEventHandler(ByVal sender As Object, ByVal e As times_UsernameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_PasswordCompletedEventHandler(ByVal sender As Object, ByVal e As times_PasswordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Pricing_HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As times_Pricing_HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Pricing_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As times_Pricing_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Pricing_AddCompletedEventHandler(ByVal sender As Object, ByVal e As times_Pricing_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Pricing_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As times_Pricing_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Pricing_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As times_Pricing_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Pricing_UpdateNotesNewCompletedEventHandler(ByVal sender As Object, ByVal e As times_Pricing_UpdateNotesNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Pricing_UpdateNotesCompletedEventHandler(ByVal sender As Object, ByVal e As times_Pricing_UpdateNotesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_KeyGrids_HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As times_KeyGrids_HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_KeyGrids_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As times_KeyGrids_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_KeyGrids_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As times_KeyGrids_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_KeyGrids_AddCompletedEventHandler(ByVal sender As Object, ByVal e As times_KeyGrids_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_KeyGrids_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As times_KeyGrids_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Keys_HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As times_Keys_HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Keys_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As times_Keys_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Keys_AddCompletedEventHandler(ByVal sender As Object, ByVal e As times_Keys_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Keys_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As times_Keys_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Keys_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As times_Keys_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Prog_Machines_HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As times_Prog_Machines_HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Prog_Machines_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As times_Prog_Machines_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Tran_Programming_HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As times_Tran_Programming_HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Tran_Programming_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As times_Tran_Programming_LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Tran_Programming_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As times_Tran_Programming_UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Tran_Programming_AddCompletedEventHandler(ByVal sender As Object, ByVal e As times_Tran_Programming_AddCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times_Tran_Programming_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As times_Tran_Programming_DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times__PricingProfiles__Load_TitlesCompletedEventHandler(ByVal sender As Object, ByVal e As times__PricingProfiles__Load_TitlesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times__PricingProfiles__Load_DataCompletedEventHandler(ByVal sender As Object, ByVal e As times__PricingProfiles__Load_DataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub times__PricingProfiles__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As times__PricingProfiles__UpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ot__HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As ot__HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub ot__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As ot__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital__FetchCompletedEventHandler(ByVal sender As Object, ByVal e As Digital__FetchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital__Fetch_HeadsupCompletedEventHandler(ByVal sender As Object, ByVal e As Digital__Fetch_HeadsupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital__Nab_DataCompletedEventHandler(ByVal sender As Object, ByVal e As Digital__Nab_DataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital__AcceptedCompletedEventHandler(ByVal sender As Object, ByVal e As Digital__AcceptedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital__HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As Digital__HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital___Headsup_HeadersCompletedEventHandler(ByVal sender As Object, ByVal e As Digital___Headsup_HeadersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital_Fax__Posts__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Digital_Fax__Posts__InsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital_Fax__Posts__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Digital_Fax__Posts__LoadCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital_Fax__Posts__DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As Digital_Fax__Posts__DeleteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital___Get_POCompletedEventHandler(ByVal sender As Object, ByVal e As Digital___Get_POCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub Digital___Get_PO__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Digital___Get_PO__v2CompletedEventArgs)
    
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
    
End Namespace
