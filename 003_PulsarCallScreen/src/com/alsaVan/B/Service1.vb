' Declares a SOAP-over-HTTP client class for the Service1Soap binding. Its request, URL, timeout
' and credential handling come from SoapHttpClientProtocol. For every remote operation it keeps
' one private SendOrPostCallback field and one public completion event, both named from the same
' stem, so operation X pairs XOperationCompleted with the event XCompleted. The fields are visible
' only inside the class, and the events are the only members here a caller can attach to. The
' class attributes make the debugger step over its code, open it as code rather than on a design
' surface, and name the binding and its XML namespace.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://wser.telsania.com/pserv/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback slot for Report__BRAVEBEX_Breakout_Get_Source. SendOrPostCallback is the
        ''' delegate type that SoapHttpClientProtocol.InvokeAsync takes as its completion argument
        ''' and that SynchronizationContext.Post accepts, so a method stored here must be a Sub
        ''' taking one Object. Because the field is Private, only code of this class can set or read
        ''' it.
        ''' </summary>
        Private Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like every callback field here, this one is Nothing until something assigns it. Invoking
        ''' a delegate that is still Nothing throws a NullReferenceException; raising an event with
        ''' no handlers, by contrast, does nothing.
        ''' </summary>
        Private Report__BRAVEBEX_Call_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The delegate hands over its single argument as Object, so a method stored here must cast
        ''' that argument back to the type it expects. A wrong cast fails only when the callback
        ''' runs, not when it is assigned.
        ''' </summary>
        Private Report__BRAVEBEX_Get_ProvidersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Vehicle_Open_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Call_Type_Breakdown_Load and Admin_Call_Type_Breakdown_Load have separate fields here
        ''' and separate events below. Storing a method in one changes nothing about the other.
        ''' </summary>
        Private Report__Call_Type_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Admin_Call_Type_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic identifiers ignore case but not underscores, so the single and double
        ''' underscores in these stems are part of each name. LON_per__New_Personnel and the same
        ''' stem with one underscore fewer would be two different members.
        ''' </summary>
        Private LON_per__New_PersonnelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per_Load_Acc_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Four operations here check a login: this one, per__Check_Login, Check_Login_AlsaVan and
        ''' Login_Check. Each has its own callback field and its own event. A handler attached to
        ''' one of them is not called when any of the others completes.
        ''' </summary>
        Private LON_per__Check_LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per_Acc_Info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Check_LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Check_UserNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four skill-set load stems, from Skill_Set_Load through Skill_Set_Subs_Subs_Load,
        ''' each have their own field, so each level completes and reports on its own. No field here
        ''' links one level's completion to the start of the next.
        ''' </summary>
        Private LON_per__Skill_Set_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per__Skill_Set_Subs_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' LON_Skillsets_Update, LON__PER_Skill_Set_Save and LON__Add_New_Skillset are three
        ''' distinct stems with three callbacks. A caller waiting on one of them must watch the
        ''' field or event of the exact operation it started.
        ''' </summary>
        Private LON_Skillsets_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON__PER_Pull_Skill_Set_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON__PER_Skill_Set_SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON__Add_New_SkillsetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Billing__Pull_Calls and the two Report__Pulsar_Billing stems further down are separate
        ''' operations, and each completes through its own field and event.
        ''' </summary>
        Private Billing__Pull_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__TodayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Check_Login_AlsaVanOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' TNL__Send_Email and Spammer__Send_Email are separate operations with separate callback
        ''' fields, and Email_Note further down is a third. None of them shares a slot with another.
        ''' </summary>
        Private TNL__Send_EmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Spammer__Send_EmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The extra_info stems come in lsd__ and per__ variants, each with a load and an update,
        ''' and all four fields are independent. per__extra_info_Update sits much further down than
        ''' its lsd__ counterpart, so searching by stem finds it more reliably than reading the list
        ''' in order.
        ''' </summary>
        Private lsd__extra_info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__extra_info_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__extra_info_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__adv_WU_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__adv_WU_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__adv_Evaluations_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__adv_Evaluations_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Request_Report_per__adv_Evaluations and its Group variant differ only by the Group_ part
        ''' of the stem. Each has its own field and event, so wiring code must name the exact stem
        ''' it means.
        ''' </summary>
        Private Request_Report_per__adv_EvaluationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Request_Report_per__adv_Group_EvaluationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Call_Report_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Call_Hourly_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Error_Report_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Error_Report_Count_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Average_AcceptsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The call_Error_Manager__ stems start with a lower-case c. Visual Basic does not care
        ''' about case, but a case-sensitive text search typed with a capital C will miss them.
        ''' </summary>
        Private call_Error_Manager__Pull_ErrorsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private call_Error_Manager__Save_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Parts_Per_Tech_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Parts_Totals_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Logs__LocationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Logs__Location_Shutdown_Insert has one underscore before Insert, while
        ''' Logs__Location_Shutdown__Load has two before Load. Keep both spellings exactly as
        ''' written when pairing a field with its event.
        ''' </summary>
        Private Logs__Location_Shutdown_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Logs__Location_Shutdown__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Royalty_Totals_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SubArea_VolumeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SubArea_StatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Tech_Completed_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Report__Tech_Completed_Calls_Load and its _II variant are distinct stems with distinct
        ''' fields. Completion of one leaves the other's field untouched.
        ''' </summary>
        Private Report__Tech_Completed_Calls_Load_IIOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Tech_Update_Completed_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LOG__Payroll_ChangesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Log_Payroll_Changes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SEM_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Admin_SEM_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Pulsar_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Pulsar_Billing_DoneOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four Call_Alerts stems cover load, add, update and delete as four separate
        ''' operations, each with its own callback field and its own event.
        ''' </summary>
        Private Call_Alerts_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Load__Makes_Get_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Total_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Dispatcher_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ot__Headers and ot__Load are two separate stems. The same Headers-and-Load pairing
        ''' recurs in the Digital__ and times_ groups, always as separate fields rather than one
        ''' shared slot.
        ''' </summary>
        Private ot__HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ot__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Most Digital__ stems use two underscores, but Digital___Headsup_Headers and both
        ''' Digital___Get_PO stems use three. These counts are part of the identifiers and must
        ''' match exactly between a field and its event.
        ''' </summary>
        Private Digital__FetchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__Fetch_HeadsupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__Nab_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__AcceptedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital___Headsup_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital_Fax__Posts__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital_Fax__Posts__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital_Fax__Posts__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Digital___Get_PO and Digital___Get_PO__v2 are two operations with two callback fields,
        ''' and assigning one never fills the other.
        ''' </summary>
        Private Digital___Get_POOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital___Get_PO__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Comp_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_MSA_Zip and lsd__Load_loc_Zip do not mirror each other's names. Save_Oth__Disp
        ''' and Save_Oth__Ship also carry an extra underscore that their Load stems lack. Match each
        ''' field to its event by the exact stem rather than by assuming a regular Save/Load
        ''' pattern.
        ''' </summary>
        Private lsd__Save_MSA_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Company_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_loc_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth__DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth__ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lsd__ Save and Load stems run in pairs, yet no field links a Save to its Load.
        ''' Nothing in this class holds back a Load until a Save for the same data has completed.
        ''' </summary>
        Private lsd__Load_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The acc_ stems use a single underscore throughout for load, add, update and delete, and
        ''' each has its own callback.
        ''' </summary>
        Private acc_Load_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Add_New_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Update_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Delete_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Call_Mistakes_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Call_Mistakes_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Call_Mistakes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__extra_info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Email_NoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private run_me_bitchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The pulsar stems mix the pulsar_, pulsar__ and pulsar_LS__ prefixes, and each is its own
        ''' identifier. The four pulsar_LS__Set_ stems are distinct operations, not one operation
        ''' with a choice of field.
        ''' </summary>
        Private pulsar_account__SignupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar__Special_Accounts_AssignOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_Get_DisputedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS_Scheduled_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_ActionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_TechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_QuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS_Scheduled_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' misc_Makes_Load here and Load__Makes_Get_Data earlier are separate stems, each with its
        ''' own field and event.
        ''' </summary>
        Private misc_ServerTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private misc_Models_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private misc_Makes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Login_CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The times_ stems fall into groups per subject, mostly Headers, Load, Add, Update and
        ''' Delete. Not every group has all of them; times_Prog_Machines has only Headers and Load,
        ''' and times__PricingProfiles__ has Load_Titles, Load_Data and Update.
        ''' </summary>
        Private times_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_UsernameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_PasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times_Pricing_UpdateNotesNew and times_Pricing_UpdateNotes are two operations with
        ''' separate callbacks. A text search for the shorter stem also matches the longer one, so
        ''' check the full name before editing.
        ''' </summary>
        Private times_Pricing_UpdateNotesNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_UpdateNotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Prog_Machines_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Prog_Machines_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The times__PricingProfiles__ stems use double underscores, unlike the single underscore
        ''' after times in the other times_ stems.
        ''' </summary>
        Private times__PricingProfiles__Load_TitlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times__PricingProfiles__Load_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times__PricingProfiles__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the one field that is neither a callback nor an event. As a Boolean field it
        ''' starts False when an instance is created, and it keeps that value until code of this
        ''' class assigns it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Visual Basic allows RaiseEvent only inside the declaring type, so these events can be
        ''' raised only from this class. A caller learns that Report__BRAVEBEX_Breakout_Get_Source
        ''' has completed by attaching a handler, either with AddHandler or with a Handles clause on
        ''' a variable declared WithEvents.
        ''' </summary>
        Public Event Report__BRAVEBEX_Breakout_Get_SourceCompleted As Report__BRAVEBEX_Breakout_Get_SourceCompletedEventHandler
        
        ''' <summary>
        ''' Raising an event that has no handlers does nothing and throws nothing. A caller that
        ''' starts an operation without subscribing to its event never learns of the result through
        ''' that event.
        ''' </summary>
        Public Event Report__BRAVEBEX_Call_TotalsCompleted As Report__BRAVEBEX_Call_TotalsCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Get_ProvidersCompleted As Report__BRAVEBEX_Get_ProvidersCompletedEventHandler
        
        ''' <summary>
        ''' A handler must match the delegate type named after As. When several handlers are
        ''' attached, they run in the order they were added, and if one throws, the ones after it do
        ''' not run for that raise.
        ''' </summary>
        Public Event Report__Vehicle_Open_Breakdown_LoadCompleted As Report__Vehicle_Open_Breakdown_LoadCompletedEventHandler
        
        Public Event Report__Call_Type_Breakdown_LoadCompleted As Report__Call_Type_Breakdown_LoadCompletedEventHandler
        
        Public Event Report__Admin_Call_Type_Breakdown_LoadCompleted As Report__Admin_Call_Type_Breakdown_LoadCompletedEventHandler
        
        ''' <summary>
        ''' An attached handler keeps its target object reachable for as long as this instance
        ''' lives. A form that subscribes and is then closed stays in memory until RemoveHandler
        ''' detaches it or this client itself becomes unreachable.
        ''' </summary>
        Public Event LON_per__New_PersonnelCompleted As LON_per__New_PersonnelCompletedEventHandler
        
        Public Event LON_per_Load_Acc_InfoCompleted As LON_per_Load_Acc_InfoCompletedEventHandler
        
        Public Event LON_per__Check_LoginCompleted As LON_per__Check_LoginCompletedEventHandler
        
        Public Event per_Acc_Info_UpdateCompleted As per_Acc_Info_UpdateCompletedEventHandler
        
        Public Event per__Check_LoginCompleted As per__Check_LoginCompletedEventHandler
        
        Public Event per__Check_UserNameCompleted As per__Check_UserNameCompletedEventHandler
        
        Public Event LON_per__Skill_Set_LoadCompleted As LON_per__Skill_Set_LoadCompletedEventHandler
        
        Public Event LON_per__Skill_Set_Check_Boxes_LoadCompleted As LON_per__Skill_Set_Check_Boxes_LoadCompletedEventHandler
        
        Public Event LON_per__Skill_Set_Subs_LoadCompleted As LON_per__Skill_Set_Subs_LoadCompletedEventHandler
        
        Public Event LON_per__Skill_Set_Subs_Subs_LoadCompleted As LON_per__Skill_Set_Subs_Subs_LoadCompletedEventHandler
        
        Public Event LON_Skillsets_UpdateCompleted As LON_Skillsets_UpdateCompletedEventHandler
        
        Public Event LON__PER_Pull_Skill_Set_LoadCompleted As LON__PER_Pull_Skill_Set_LoadCompletedEventHandler
        
        Public Event LON__PER_Skill_Set_SaveCompleted As LON__PER_Skill_Set_SaveCompletedEventHandler
        
        Public Event LON__Add_New_SkillsetCompleted As LON__Add_New_SkillsetCompletedEventHandler
        
        Public Event Billing__Pull_CallsCompleted As Billing__Pull_CallsCompletedEventHandler
        
        Public Event Report__TodayCompleted As Report__TodayCompletedEventHandler
        
        Public Event Check_Login_AlsaVanCompleted As Check_Login_AlsaVanCompletedEventHandler
        
        Public Event TNL__Send_EmailCompleted As TNL__Send_EmailCompletedEventHandler
        
        Public Event Spammer__Send_EmailCompleted As Spammer__Send_EmailCompletedEventHandler
        
        Public Event lsd__extra_info_UpdateCompleted As lsd__extra_info_UpdateCompletedEventHandler
        
        Public Event per__extra_info_LoadCompleted As per__extra_info_LoadCompletedEventHandler
        
        Public Event lsd__extra_info_LoadCompleted As lsd__extra_info_LoadCompletedEventHandler
        
        Public Event per__adv_WU_LoadCompleted As per__adv_WU_LoadCompletedEventHandler
        
        Public Event per__adv_WU_UpdateCompleted As per__adv_WU_UpdateCompletedEventHandler
        
        Public Event per__adv_Evaluations_AddCompleted As per__adv_Evaluations_AddCompletedEventHandler
        
        Public Event per__adv_Evaluations_LoadCompleted As per__adv_Evaluations_LoadCompletedEventHandler
        
        Public Event Request_Report_per__adv_EvaluationsCompleted As Request_Report_per__adv_EvaluationsCompletedEventHandler
        
        Public Event Request_Report_per__adv_Group_EvaluationsCompleted As Request_Report_per__adv_Group_EvaluationsCompletedEventHandler
        
        ''' <summary>
        ''' The five disp__ events are raised independently. A view that combines several disp__
        ''' totals gets one raise per operation and must track for itself which results have
        ''' arrived.
        ''' </summary>
        Public Event disp__Call_Report_TotalsCompleted As disp__Call_Report_TotalsCompletedEventHandler
        
        Public Event disp__Call_Hourly_RequestCompleted As disp__Call_Hourly_RequestCompletedEventHandler
        
        Public Event disp__Error_Report_TotalsCompleted As disp__Error_Report_TotalsCompletedEventHandler
        
        Public Event disp__Error_Report_Count_TotalsCompleted As disp__Error_Report_Count_TotalsCompletedEventHandler
        
        Public Event disp__Average_AcceptsCompleted As disp__Average_AcceptsCompletedEventHandler
        
        Public Event call_Error_Manager__Pull_ErrorsCompleted As call_Error_Manager__Pull_ErrorsCompletedEventHandler
        
        Public Event call_Error_Manager__Save_NotesCompleted As call_Error_Manager__Save_NotesCompletedEventHandler
        
        ''' <summary>
        ''' Report__Parts_Per_Tech_Load and Report__Parts_Totals_Load each raise their own event,
        ''' and subscribing to one does not subscribe to the other.
        ''' </summary>
        Public Event Report__Parts_Per_Tech_LoadCompleted As Report__Parts_Per_Tech_LoadCompletedEventHandler
        
        Public Event Report__Parts_Totals_LoadCompleted As Report__Parts_Totals_LoadCompletedEventHandler
        
        Public Event Logs__LocationCompleted As Logs__LocationCompletedEventHandler
        
        Public Event Logs__Location_Shutdown_InsertCompleted As Logs__Location_Shutdown_InsertCompletedEventHandler
        
        Public Event Logs__Location_Shutdown__LoadCompleted As Logs__Location_Shutdown__LoadCompletedEventHandler
        
        Public Event Report__Royalty_Totals_LoadCompleted As Report__Royalty_Totals_LoadCompletedEventHandler
        
        Public Event Report__SubArea_VolumeCompleted As Report__SubArea_VolumeCompletedEventHandler
        
        Public Event Report__SubArea_StatusCompleted As Report__SubArea_StatusCompletedEventHandler
        
        Public Event Report__Tech_Completed_Calls_LoadCompleted As Report__Tech_Completed_Calls_LoadCompletedEventHandler
        
        Public Event Report__Tech_Completed_Calls_Load_IICompleted As Report__Tech_Completed_Calls_Load_IICompletedEventHandler
        
        Public Event Report__Tech_Update_Completed_CallsCompleted As Report__Tech_Update_Completed_CallsCompletedEventHandler
        
        ''' <summary>
        ''' LOG__Payroll_Changes is written in capitals and Report__Log_Payroll_Changes_Load in
        ''' mixed case. Because Visual Basic names ignore case, only the rest of each stem tells
        ''' them apart.
        ''' </summary>
        Public Event LOG__Payroll_ChangesCompleted As LOG__Payroll_ChangesCompletedEventHandler
        
        Public Event Report__Log_Payroll_Changes_LoadCompleted As Report__Log_Payroll_Changes_LoadCompletedEventHandler
        
        Public Event Report__SEM_Calls_LoadCompleted As Report__SEM_Calls_LoadCompletedEventHandler
        
        Public Event Report__Admin_SEM_Calls_LoadCompleted As Report__Admin_SEM_Calls_LoadCompletedEventHandler
        
        Public Event Report__Pulsar_BillingCompleted As Report__Pulsar_BillingCompletedEventHandler
        
        Public Event Report__Pulsar_Billing_DoneCompleted As Report__Pulsar_Billing_DoneCompletedEventHandler
        
        ''' <summary>
        ''' Attaching the same handler twice to one event makes it run twice per raise.
        ''' RemoveHandler detaches one attachment at a time.
        ''' </summary>
        Public Event Call_Alerts_LoadCompleted As Call_Alerts_LoadCompletedEventHandler
        
        Public Event Call_Alerts_AddCompleted As Call_Alerts_AddCompletedEventHandler
        
        Public Event Call_Alerts_UpdateCompleted As Call_Alerts_UpdateCompletedEventHandler
        
        Public Event Call_Alerts_DeleteCompleted As Call_Alerts_DeleteCompletedEventHandler
        
        Public Event Load__Makes_Get_DataCompleted As Load__Makes_Get_DataCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Total_Calls_LoadCompleted As Report__BRAVEBEX_Total_Calls_LoadCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted As Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Dispatcher_LoadCompleted As Report__BRAVEBEX_Dispatcher_LoadCompletedEventHandler
        
        Public Event ot__HeadersCompleted As ot__HeadersCompletedEventHandler
        
        Public Event ot__LoadCompleted As ot__LoadCompletedEventHandler
        
        Public Event Digital__FetchCompleted As Digital__FetchCompletedEventHandler
        
        Public Event Digital__Fetch_HeadsupCompleted As Digital__Fetch_HeadsupCompletedEventHandler
        
        Public Event Digital__Nab_DataCompleted As Digital__Nab_DataCompletedEventHandler
        
        Public Event Digital__AcceptedCompleted As Digital__AcceptedCompletedEventHandler
        
        Public Event Digital__HeadersCompleted As Digital__HeadersCompletedEventHandler
        
        Public Event Digital___Headsup_HeadersCompleted As Digital___Headsup_HeadersCompletedEventHandler
        
        Public Event Digital_Fax__Posts__InsertCompleted As Digital_Fax__Posts__InsertCompletedEventHandler
        
        Public Event Digital_Fax__Posts__LoadCompleted As Digital_Fax__Posts__LoadCompletedEventHandler
        
        Public Event Digital_Fax__Posts__DeleteCompleted As Digital_Fax__Posts__DeleteCompletedEventHandler
        
        ''' <summary>
        ''' Handlers for Digital___Get_POCompleted and Digital___Get_PO__v2Completed are wired
        ''' separately. A screen that may call either operation needs a handler on both events.
        ''' </summary>
        Public Event Digital___Get_POCompleted As Digital___Get_POCompletedEventHandler
        
        Public Event Digital___Get_PO__v2Completed As Digital___Get_PO__v2CompletedEventHandler
        
        Public Event lsd__Save_Company_InfoCompleted As lsd__Save_Company_InfoCompletedEventHandler
        
        Public Event lsd__Load_Company_InfoCompleted As lsd__Load_Company_InfoCompletedEventHandler
        
        Public Event lsd__Save_Comp_OthCompleted As lsd__Save_Comp_OthCompletedEventHandler
        
        Public Event lsd__Save_MSA_ZipCompleted As lsd__Save_MSA_ZipCompletedEventHandler
        
        Public Event lsd__Load_Company_OthCompleted As lsd__Load_Company_OthCompletedEventHandler
        
        Public Event lsd__Load_loc_ZipCompleted As lsd__Load_loc_ZipCompletedEventHandler
        
        Public Event lsd__Save_Loc_MSACompleted As lsd__Save_Loc_MSACompletedEventHandler
        
        Public Event lsd__Load_Loc_MSACompleted As lsd__Load_Loc_MSACompletedEventHandler
        
        Public Event lsd__Save_Loc_AddCompleted As lsd__Save_Loc_AddCompletedEventHandler
        
        Public Event lsd__Load_Loc_AddCompleted As lsd__Load_Loc_AddCompletedEventHandler
        
        Public Event lsd__Save_Lock_GenCompleted As lsd__Save_Lock_GenCompletedEventHandler
        
        Public Event lsd__Save_Lock_ServCompleted As lsd__Save_Lock_ServCompletedEventHandler
        
        Public Event lsd__Load_Lock_GenCompleted As lsd__Load_Lock_GenCompletedEventHandler
        
        Public Event lsd__Load_Lock_ServCompleted As lsd__Load_Lock_ServCompletedEventHandler
        
        Public Event lsd__Save_Oth_BillingCompleted As lsd__Save_Oth_BillingCompletedEventHandler
        
        Public Event lsd__Load_Oth_BillingCompleted As lsd__Load_Oth_BillingCompletedEventHandler
        
        Public Event lsd__Save_Oth__DispCompleted As lsd__Save_Oth__DispCompletedEventHandler
        
        Public Event lsd__Load_Oth_DispCompleted As lsd__Load_Oth_DispCompletedEventHandler
        
        Public Event lsd__Save_Oth__ShipCompleted As lsd__Save_Oth__ShipCompletedEventHandler
        
        Public Event lsd__Load_Oth_ShipCompleted As lsd__Load_Oth_ShipCompletedEventHandler
        
        Public Event lsd__Load_PartsCompleted As lsd__Load_PartsCompletedEventHandler
        
        Public Event lsd__Save_PartsCompleted As lsd__Save_PartsCompletedEventHandler
        
        Public Event acc_Load_AccountsCompleted As acc_Load_AccountsCompletedEventHandler
        
        Public Event acc_Add_New_AccountsCompleted As acc_Add_New_AccountsCompletedEventHandler
        
        Public Event acc_Update_AccountsCompleted As acc_Update_AccountsCompletedEventHandler
        
        Public Event acc_Delete_AccountsCompleted As acc_Delete_AccountsCompletedEventHandler
        
        Public Event per__Call_Mistakes_UpdateCompleted As per__Call_Mistakes_UpdateCompletedEventHandler
        
        Public Event per__Call_Mistakes_AddCompleted As per__Call_Mistakes_AddCompletedEventHandler
        
        Public Event per__Call_Mistakes_LoadCompleted As per__Call_Mistakes_LoadCompletedEventHandler
        
        Public Event per__extra_info_UpdateCompleted As per__extra_info_UpdateCompletedEventHandler
        
        Public Event Email_NoteCompleted As Email_NoteCompletedEventHandler
        
        Public Event run_me_bitchCompleted As run_me_bitchCompletedEventHandler
        
        Public Event pulsar_account__SignupCompleted As pulsar_account__SignupCompletedEventHandler
        
        Public Event pulsar__Special_Accounts_AssignCompleted As pulsar__Special_Accounts_AssignCompletedEventHandler
        
        Public Event pulsar_Get_DisputedCompleted As pulsar_Get_DisputedCompletedEventHandler
        
        Public Event pulsar_LS_Scheduled_NewCompleted As pulsar_LS_Scheduled_NewCompletedEventHandler
        
        Public Event pulsar_LS__Set_ActionCompleted As pulsar_LS__Set_ActionCompletedEventHandler
        
        Public Event pulsar_LS__Set_TechCompleted As pulsar_LS__Set_TechCompletedEventHandler
        
        Public Event pulsar_LS__Set_QuoteCompleted As pulsar_LS__Set_QuoteCompletedEventHandler
        
        Public Event pulsar_LS__Set_NotesCompleted As pulsar_LS__Set_NotesCompletedEventHandler
        
        Public Event pulsar_LS_Scheduled_GetCompleted As pulsar_LS_Scheduled_GetCompletedEventHandler
        
        Public Event misc_ServerTimeCompleted As misc_ServerTimeCompletedEventHandler
        
        Public Event misc_Models_LoadCompleted As misc_Models_LoadCompletedEventHandler
        
        Public Event misc_Makes_LoadCompleted As misc_Makes_LoadCompletedEventHandler
        
        Public Event Login_CheckCompleted As Login_CheckCompletedEventHandler
        
        ''' <summary>
        ''' times_Version, times_Username and times_Password complete through three separate events.
        ''' A caller that needs all three values must wait for all three raises.
        ''' </summary>
        Public Event times_VersionCompleted As times_VersionCompletedEventHandler
        
        Public Event times_UsernameCompleted As times_UsernameCompletedEventHandler
        
        Public Event times_PasswordCompleted As times_PasswordCompletedEventHandler
        
        Public Event times_Pricing_HeadersCompleted As times_Pricing_HeadersCompletedEventHandler
        
        Public Event times_Pricing_LoadCompleted As times_Pricing_LoadCompletedEventHandler
        
        Public Event times_Pricing_AddCompleted As times_Pricing_AddCompletedEventHandler
        
        Public Event times_Pricing_UpdateCompleted As times_Pricing_UpdateCompletedEventHandler
        
        Public Event times_Pricing_DeleteCompleted As times_Pricing_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' times_Pricing_UpdateNotesNewCompleted and times_Pricing_UpdateNotesCompleted are
        ''' separate events, so a Handles clause naming one does not catch the other.
        ''' </summary>
        Public Event times_Pricing_UpdateNotesNewCompleted As times_Pricing_UpdateNotesNewCompletedEventHandler
        
        Public Event times_Pricing_UpdateNotesCompleted As times_Pricing_UpdateNotesCompletedEventHandler
        
        Public Event times_KeyGrids_HeadersCompleted As times_KeyGrids_HeadersCompletedEventHandler
        
        Public Event times_KeyGrids_LoadCompleted As times_KeyGrids_LoadCompletedEventHandler
        
        Public Event times_KeyGrids_UpdateCompleted As times_KeyGrids_UpdateCompletedEventHandler
        
        Public Event times_KeyGrids_AddCompleted As times_KeyGrids_AddCompletedEventHandler
        
        Public Event times_KeyGrids_DeleteCompleted As times_KeyGrids_DeleteCompletedEventHandler
        
        Public Event times_Keys_HeadersCompleted As times_Keys_HeadersCompletedEventHandler
        
        Public Event times_Keys_LoadCompleted As times_Keys_LoadCompletedEventHandler
        
        Public Event times_Keys_AddCompleted As times_Keys_AddCompletedEventHandler
        
        Public Event times_Keys_UpdateCompleted As times_Keys_UpdateCompletedEventHandler
        
        Public Event times_Keys_DeleteCompleted As times_Keys_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' times_Prog_Machines has only Headers and Load events. Unlike the Keys and KeyGrids
        ''' groups, it has no add, update or delete completions here.
        ''' </summary>
        Public Event times_Prog_Machines_HeadersCompleted As times_Prog_Machines_HeadersCompletedEventHandler
        
        Public Event times_Prog_Machines_LoadCompleted As times_Prog_Machines_LoadCompletedEventHandler
        
        Public Event times_Tran_Programming_HeadersCompleted As times_Tran_Programming_HeadersCompletedEventHandler
        
        Public Event times_Tran_Programming_LoadCompleted As times_Tran_Programming_LoadCompletedEventHandler
        
        Public Event times_Tran_Programming_UpdateCompleted As times_Tran_Programming_UpdateCompletedEventHandler
        
        Public Event times_Tran_Programming_AddCompleted As times_Tran_Programming_AddCompletedEventHandler
        
        Public Event times_Tran_Programming_DeleteCompleted As times_Tran_Programming_DeleteCompletedEventHandler
        
        Public Event times__PricingProfiles__Load_TitlesCompleted As times__PricingProfiles__Load_TitlesCompletedEventHandler
        
        Public Event times__PricingProfiles__Load_DataCompleted As times__PricingProfiles__Load_DataCompletedEventHandler
        
        ''' <summary>
        ''' This is the last of the completion events. A new operation follows the same pattern: a
        ''' private field named stem plus OperationCompleted, a public event named stem plus
        ''' Completed, and a handler type named stem plus CompletedEventHandler. Breaking that
        ''' naming breaks the one-to-one pairing a reader uses to find each callback's event.
        ''' </summary>
        Public Event times__PricingProfiles__UpdateCompleted As times__PricingProfiles__UpdateCompletedEventHandler
        
    End Class
    
End Namespace
