Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://wser.example/pserv/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each SendOrPostCallback field in this block is paired by name with one Completed event
        ''' declared further down. For example, Report__BRAVEBEX_Call_TotalsOperationCompleted pairs with
        ''' Report__BRAVEBEX_Call_TotalsCompleted. Only the names link the two, not the type system, so
        ''' rename both sides together. There are 154 fields and 154 events, one pair per operation.
        ''' </summary>
        Private Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Call_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The type is written out as System.Threading.SendOrPostCallback because the Imports list
        ''' has no System.Threading. Shortening it to SendOrPostCallback compiles only after that
        ''' import is added, and the same applies to every field in this block.
        ''' </summary>
        Private Report__BRAVEBEX_Get_ProvidersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A SendOrPostCallback is a Sub that takes one Object, so any method stored here must
        ''' accept a single argument. Under Option Strict Off, a method whose parameter is a
        ''' narrower type can still be converted to this delegate. The argument is then narrowed at
        ''' call time and throws InvalidCastException if it does not fit.
        ''' </summary>
        Private Report__Vehicle_Open_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' When a delegate stored in a field like this is passed to
        ''' SoapHttpClientProtocol.InvokeAsync, the library calls it with an
        ''' InvokeCompletedEventArgs as its Object argument. That object carries Error, Cancelled,
        ''' UserState and the Results array.
        ''' </summary>
        Private Report__Call_Type_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InvokeAsync posts its callback through the SynchronizationContext captured when the call
        ''' began. Started from a Windows Forms or WPF UI thread, the callback therefore runs back
        ''' on that thread. Started from a console or thread-pool thread, it may run on any pool
        ''' thread.
        ''' </summary>
        Private Report__Admin_Call_Type_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These fields are instance members, not Shared. Two Service1 objects hold separate
        ''' callbacks, and assigning a field on one proxy never changes the other.
        ''' </summary>
        Private LON_per__New_PersonnelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Assigning a delegate to this field replaces whatever it held. Plain assignment does not
        ''' chain delegates, so after two assignments only the second method remains.
        ''' </summary>
        Private LON_per_Load_Acc_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like every field in this block, this one holds Nothing until code inside Service1
        ''' assigns it. Invoking it while still Nothing throws NullReferenceException, so a path
        ''' that reads it must assign it first or test it with IsNot Nothing.
        ''' </summary>
        Private LON_per__Check_LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' No field here has an initializer, so declaration order has no effect at run time. The
        ''' fields can be regrouped or sorted without changing behaviour, as long as each name stays
        ''' unique within the class.
        ''' </summary>
        Private per_Acc_Info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Because the field is Private, only code inside Service1 can read or replace it. Callers
        ''' outside the class reach completions only through its public members and events.
        ''' </summary>
        Private per__Check_LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Nothing ties a stored callback to the operation its field is named after. Storing here
        ''' the method meant for per__Check_Login would compile and run, and that method would then
        ''' receive this field's completions.
        ''' </summary>
        Private per__Check_UserNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four LON_per__Skill_Set fields grow by suffix: _Load, _Check_Boxes_Load, _Subs_Load
        ''' and _Subs_Subs_Load. A substring search for Subs_Load matches the last two, so rename
        ''' each by its whole name.
        ''' </summary>
        Private LON_per__Skill_Set_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per__Skill_Set_Subs_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' LON_Skillsets_Update writes Skillsets as one word with one underscore after LON. A
        ''' rename keyed on Skill_Set therefore misses this field but catches the LON_per__ and
        ''' LON__PER_ ones around it.
        ''' </summary>
        Private LON_Skillsets_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic ignores identifier case, so code may write this name as
        ''' LON__per_Pull_Skill_Set_Load and still bind to this field. A case-sensitive text search
        ''' can then miss such uses.
        ''' </summary>
        Private LON__PER_Pull_Skill_Set_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' In this name and its neighbours, PER is in capitals after two underscores. Above, per is
        ''' lowercase after one underscore, so the text around the common Skill_Set part differs
        ''' between the groups.
        ''' </summary>
        Private LON__PER_Skill_Set_SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON__Add_New_SkillsetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Billing__Pull_Calls and Report__Pulsar_Billing further down both contain Billing. Only
        ''' Billing__ at the very start picks out this one field.
        ''' </summary>
        Private Billing__Pull_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__TodayOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Because the field is not ReadOnly, it may be reassigned while a request that used it is
        ''' still pending. Delegates are immutable, so a callback already handed to the library
        ''' keeps the old method, and the new value affects only later calls.
        ''' </summary>
        Private Check_Login_AlsaVanOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' TNL__Send_Email and Spammer__Send_Email share the _Send_Email suffix but are separate
        ''' fields. A rename keyed on that suffix touches both.
        ''' </summary>
        Private TNL__Send_EmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Spammer__Send_EmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__extra_info_Update sits here, while per__extra_info_Update is declared much lower,
        ''' among the per__Call_Mistakes fields. The fields are not grouped strictly by prefix, so
        ''' find a partner by its full name.
        ''' </summary>
        Private lsd__extra_info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__extra_info_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__extra_info_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' per__adv_WU_Load and per__adv_WU_Update differ only in their last word. A search for
        ''' per__adv_WU_ finds both, and a search for per__adv_ also takes in the two Evaluations
        ''' fields below.
        ''' </summary>
        Private per__adv_WU_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__adv_WU_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__adv_Evaluations_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__adv_Evaluations_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Request_Report_per__adv_Evaluations contains per__adv_Evaluations in its middle. A plain
        ''' substring search for per__adv_Evaluations therefore also hits this field and its Group
        ''' variant, not just the Add and Load fields above.
        ''' </summary>
        Private Request_Report_per__adv_EvaluationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Request_Report_per__adv_Group_EvaluationsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' disp__Error_Report_Totals and disp__Error_Report_Count_Totals differ by _Count.
        ''' Searching Error_Report_Totals finds only the first, and searching Report_Count finds
        ''' only the second.
        ''' </summary>
        Private disp__Call_Report_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Call_Hourly_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Error_Report_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Error_Report_Count_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Average_AcceptsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The call_Error_Manager__ prefix starts with a lowercase call. Because case is ignored,
        ''' Call_Error_Manager__Pull_Errors written elsewhere binds to the same field.
        ''' </summary>
        Private call_Error_Manager__Pull_ErrorsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private call_Error_Manager__Save_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Parts_Per_Tech_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Parts_Totals_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Logs__Location is the start of the two names after it. Only a whole-word search isolates
        ''' this field from Logs__Location_Shutdown_Insert and Logs__Location_Shutdown__Load.
        ''' </summary>
        Private Logs__LocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Logs__Location_Shutdown_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Logs__Location_Shutdown__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Royalty_Totals_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SubArea_VolumeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SubArea_StatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Tech_Completed_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _II suffix is the only difference from Report__Tech_Completed_Calls_Load. A search
        ''' for the shorter name matches both fields.
        ''' </summary>
        Private Report__Tech_Completed_Calls_Load_IIOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Tech_Update_Completed_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LOG__Payroll_ChangesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Log_Payroll_Changes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SEM_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Admin_SEM_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Report__Pulsar_Billing is a prefix of Report__Pulsar_Billing_Done. Editing by prefix
        ''' changes both fields together.
        ''' </summary>
        Private Report__Pulsar_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Pulsar_Billing_DoneOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four Call_Alerts fields use a single underscore throughout: Call_Alerts_Load, _Add,
        ''' _Update and _Delete. Each is still a separate slot and is assigned on its own.
        ''' </summary>
        Private Call_Alerts_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Makes_Get_Data and misc_Makes_Load further down share no common prefix. They are
        ''' distinct fields, and renaming one does not affect the other.
        ''' </summary>
        Private Load__Makes_Get_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Total_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Dispatcher_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ot__Headers and ot__Load are the only fields with the ot__ prefix. Neither name contains
        ''' the other.
        ''' </summary>
        Private ot__HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ot__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Digital__Fetch is a prefix of Digital__Fetch_Headsup. The triple-underscore Digital___
        ''' fields below do not contain Digital__Fetch, so a search for Digital__ also matches those
        ''' triple-underscore names.
        ''' </summary>
        Private Digital__FetchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__Fetch_HeadsupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__Nab_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__AcceptedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital___Headsup_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Digital_Fax__Posts__ puts one underscore after Digital and two on each side of Posts.
        ''' The Insert, Load and Delete fields share that exact prefix.
        ''' </summary>
        Private Digital_Fax__Posts__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital_Fax__Posts__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital_Fax__Posts__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital___Get_POOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Digital___Get_PO__v2 has two underscores before v2, and Digital___Get_PO is a prefix of
        ''' it. A search for Get_PO alone hits both fields.
        ''' </summary>
        Private Digital___Get_PO__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_Company_Info and lsd__Load_Company_Info match word for word, unlike
        ''' lsd__Save_Comp_Oth and lsd__Load_Company_Oth just below. Those two spell Comp and
        ''' Company differently.
        ''' </summary>
        Private lsd__Load_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Comp_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_MSA_Zip and lsd__Load_loc_Zip share only the _Zip suffix. A search for MSA_Zip
        ''' finds only the save field.
        ''' </summary>
        Private lsd__Save_MSA_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Company_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_loc_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_Loc_MSA and lsd__Load_Loc_MSA reverse the word order used by
        ''' lsd__Save_MSA_Zip, with Loc before MSA here.
        ''' </summary>
        Private lsd__Save_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_Loc_Add and lsd__Load_Loc_Add use the same spelling, but several other save
        ''' and load pairs below do not, so check each name rather than assuming symmetry.
        ''' </summary>
        Private lsd__Save_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Lock_Gen and Lock_Serv fields spell Lock with a k, unlike the _Loc_ fields just
        ''' above. A search for _Loc_ skips these, while a search for _Loc finds both groups.
        ''' </summary>
        Private lsd__Save_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_Oth_Billing and lsd__Load_Oth_Billing both use one underscore before Billing.
        ''' </summary>
        Private lsd__Save_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_Oth__Disp has two underscores before Disp while lsd__Load_Oth_Disp has one.
        ''' lsd__Save_Oth__Ship and lsd__Load_Oth_Ship differ in the same way. A name built by
        ''' pattern from its partner will not compile.
        ''' </summary>
        Private lsd__Save_Oth__DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth__ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Here the Load field is declared before the Save field, the reverse of most lsd__ pairs
        ''' above. Declaration order carries no meaning.
        ''' </summary>
        Private lsd__Load_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The acc_ fields put one underscore after acc. acc_Add_New_Accounts has an extra New that
        ''' the Load, Update and Delete fields lack.
        ''' </summary>
        Private acc_Load_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Add_New_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Update_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Delete_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' per__Call_Mistakes_Update is declared before _Add and _Load. All three share the
        ''' per__Call_Mistakes_ prefix.
        ''' </summary>
        Private per__Call_Mistakes_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Call_Mistakes_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Call_Mistakes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' per__extra_info_Update is declared far from per__extra_info_Load near the top of this
        ''' block, and it is distinct from lsd__extra_info_Update.
        ''' </summary>
        Private per__extra_info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Email_NoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private run_me_bitchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' pulsar_account__Signup puts its double underscore after account, while
        ''' pulsar__Special_Accounts_Assign puts it right after pulsar. Each name has to be copied
        ''' exactly.
        ''' </summary>
        Private pulsar_account__SignupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar__Special_Accounts_AssignOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_Get_DisputedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' pulsar_LS_Scheduled_New and pulsar_LS_Scheduled_Get use one underscore after LS, while
        ''' the four pulsar_LS__Set_ fields use two.
        ''' </summary>
        Private pulsar_LS_Scheduled_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_ActionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_TechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_QuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS_Scheduled_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The misc_ fields use a single underscore. misc_Models_Load and misc_Makes_Load differ
        ''' only in Models versus Makes.
        ''' </summary>
        Private misc_ServerTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private misc_Models_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private misc_Makes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Login_CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times_Version, times_Username and times_Password are single-word operations under the
        ''' times_ prefix, with no Load or Update suffix.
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
        ''' times_Pricing_UpdateNotes is a prefix of times_Pricing_UpdateNotesNew. A search for
        ''' UpdateNotes matches both fields.
        ''' </summary>
        Private times_Pricing_UpdateNotesNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_UpdateNotesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times_KeyGrids_ and times_Keys_ share only times_Key. A search for times_Key matches all
        ''' ten of these fields.
        ''' </summary>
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
        
        ''' <summary>
        ''' times_Tran_Programming_ and times_Prog_Machines_ share no common text after times_. Each
        ''' group is renamed separately.
        ''' </summary>
        Private times_Tran_Programming_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times__PricingProfiles__ uses double underscores, so times_Pricing is not a substring of
        ''' it. Only Pricing alone matches both groups.
        ''' </summary>
        Private times__PricingProfiles__Load_TitlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times__PricingProfiles__Load_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times__PricingProfiles__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag starts False, as every Boolean field does, until some code assigns it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' If no handler is attached when an event is raised, RaiseEvent does nothing and reports
        ''' no error. Attach the handler before starting the matching request so the completion is
        ''' not missed.
        ''' </summary>
        Public Event Report__BRAVEBEX_Breakout_Get_SourceCompleted As Report__BRAVEBEX_Breakout_Get_SourceCompletedEventHandler
        
        ''' <summary>
        ''' A handler is attached with AddHandler proxy.Report__BRAVEBEX_Call_TotalsCompleted,
        ''' AddressOf M, or with a Handles clause on a WithEvents variable. M must match the
        ''' delegate type named after As, although Visual Basic lets a handler omit every parameter.
        ''' </summary>
        Public Event Report__BRAVEBEX_Call_TotalsCompleted As Report__BRAVEBEX_Call_TotalsCompletedEventHandler
        
        ''' <summary>
        ''' Calling AddHandler twice with the same method puts it in the list twice, so a single
        ''' RaiseEvent calls it twice. One RemoveHandler then removes one copy and leaves the other.
        ''' </summary>
        Public Event Report__BRAVEBEX_Get_ProvidersCompleted As Report__BRAVEBEX_Get_ProvidersCompletedEventHandler
        
        ''' <summary>
        ''' RemoveHandler matches on method and target object. Two lambdas with identical bodies are
        ''' different delegates, so RemoveHandler given a fresh lambda removes nothing; store the
        ''' delegate in a variable to detach it later.
        ''' </summary>
        Public Event Report__Vehicle_Open_Breakdown_LoadCompleted As Report__Vehicle_Open_Breakdown_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Handlers run in the order they were added, on the thread that executes RaiseEvent. If
        ''' one throws, the handlers after it do not run, and the exception reaches the raising
        ''' code.
        ''' </summary>
        Public Event Report__Call_Type_Breakdown_LoadCompleted As Report__Call_Type_Breakdown_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic backs each event with a hidden field named after the event plus Event, here
        ''' Report__Admin_Call_Type_Breakdown_LoadCompletedEvent. Declaring another member of that
        ''' name in Service1 does not compile.
        ''' </summary>
        Public Event Report__Admin_Call_Type_Breakdown_LoadCompleted As Report__Admin_Call_Type_Breakdown_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Because the event is Public, its delegate type
        ''' LON_per__New_PersonnelCompletedEventHandler must be at least as accessible. Narrowing
        ''' that type to Friend or Private breaks this declaration.
        ''' </summary>
        Public Event LON_per__New_PersonnelCompleted As LON_per__New_PersonnelCompletedEventHandler
        
        ''' <summary>
        ''' LON_per_Load_Acc_InfoCompleted has a single underscore after per, unlike most LON_per__
        ''' events around it.
        ''' </summary>
        Public Event LON_per_Load_Acc_InfoCompleted As LON_per_Load_Acc_InfoCompletedEventHandler
        
        ''' <summary>
        ''' LON_per__Check_LoginCompleted, per__Check_LoginCompleted, Check_Login_AlsaVanCompleted and
        ''' Login_CheckCompleted are four separate events. A handler on one is never called for the
        ''' others, so subscribe to the one whose request was started.
        ''' </summary>
        Public Event LON_per__Check_LoginCompleted As LON_per__Check_LoginCompletedEventHandler
        
        ''' <summary>
        ''' per_Acc_Info_UpdateCompleted has one underscore after per, while
        ''' per__Check_LoginCompleted below has two.
        ''' </summary>
        Public Event per_Acc_Info_UpdateCompleted As per_Acc_Info_UpdateCompletedEventHandler
        
        Public Event per__Check_LoginCompleted As per__Check_LoginCompletedEventHandler
        
        Public Event per__Check_UserNameCompleted As per__Check_UserNameCompletedEventHandler
        
        ''' <summary>
        ''' The four LON_per__Skill_Set loads, LON__PER_Pull_Skill_Set_Load, LON__PER_Skill_Set_Save
        ''' and LON_Skillsets_Update are separate events. Their prefixes differ in underscores, and
        ''' a handler on one does not see the others complete.
        ''' </summary>
        Public Event LON_per__Skill_Set_LoadCompleted As LON_per__Skill_Set_LoadCompletedEventHandler
        
        ''' <summary>
        ''' The proxy's handler list holds a reference to each subscriber. A form that attaches a
        ''' handler and closes without RemoveHandler stays reachable for as long as this Service1
        ''' object does.
        ''' </summary>
        Public Event LON_per__Skill_Set_Check_Boxes_LoadCompleted As LON_per__Skill_Set_Check_Boxes_LoadCompletedEventHandler
        
        Public Event LON_per__Skill_Set_Subs_LoadCompleted As LON_per__Skill_Set_Subs_LoadCompletedEventHandler
        
        Public Event LON_per__Skill_Set_Subs_Subs_LoadCompleted As LON_per__Skill_Set_Subs_Subs_LoadCompletedEventHandler
        
        Public Event LON_Skillsets_UpdateCompleted As LON_Skillsets_UpdateCompletedEventHandler
        
        Public Event LON__PER_Pull_Skill_Set_LoadCompleted As LON__PER_Pull_Skill_Set_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Only code inside Service1 can use RaiseEvent on this event. Other classes can only add
        ''' and remove handlers.
        ''' </summary>
        Public Event LON__PER_Skill_Set_SaveCompleted As LON__PER_Skill_Set_SaveCompletedEventHandler
        
        Public Event LON__Add_New_SkillsetCompleted As LON__Add_New_SkillsetCompletedEventHandler
        
        ''' <summary>
        ''' Assigning a different Service1 to a WithEvents variable moves its Handles-clause
        ''' handlers to the new object. Completions of requests still running on the old object are
        ''' then raised with no Handles handler attached.
        ''' </summary>
        Public Event Billing__Pull_CallsCompleted As Billing__Pull_CallsCompletedEventHandler
        
        Public Event Report__TodayCompleted As Report__TodayCompletedEventHandler
        
        ''' <summary>
        ''' Renaming an event breaks every Handles clause and AddHandler that names it at compile
        ''' time, not at run time. The compiler therefore lists each subscriber that needs updating.
        ''' </summary>
        Public Event Check_Login_AlsaVanCompleted As Check_Login_AlsaVanCompletedEventHandler
        
        Public Event TNL__Send_EmailCompleted As TNL__Send_EmailCompletedEventHandler
        
        Public Event Spammer__Send_EmailCompleted As Spammer__Send_EmailCompletedEventHandler
        
        ''' <summary>
        ''' lsd__extra_info_UpdateCompleted and per__extra_info_UpdateCompleted, declared further
        ''' down, are separate events. The same applies to the two extra_info loads.
        ''' </summary>
        Public Event lsd__extra_info_UpdateCompleted As lsd__extra_info_UpdateCompletedEventHandler
        
        Public Event per__extra_info_LoadCompleted As per__extra_info_LoadCompletedEventHandler
        
        Public Event lsd__extra_info_LoadCompleted As lsd__extra_info_LoadCompletedEventHandler
        
        Public Event per__adv_WU_LoadCompleted As per__adv_WU_LoadCompletedEventHandler
        
        Public Event per__adv_WU_UpdateCompleted As per__adv_WU_UpdateCompletedEventHandler
        
        Public Event per__adv_Evaluations_AddCompleted As per__adv_Evaluations_AddCompletedEventHandler
        
        Public Event per__adv_Evaluations_LoadCompleted As per__adv_Evaluations_LoadCompletedEventHandler
        
        ''' <summary>
        ''' SoapHttpClientProtocol reports a failed or cancelled asynchronous call through its
        ''' completion callback, with Error or Cancelled set, and does not throw from the call that
        ''' started the request.
        ''' </summary>
        Public Event Request_Report_per__adv_EvaluationsCompleted As Request_Report_per__adv_EvaluationsCompletedEventHandler
        
        Public Event Request_Report_per__adv_Group_EvaluationsCompleted As Request_Report_per__adv_Group_EvaluationsCompletedEventHandler
        
        ''' <summary>
        ''' SoapHttpClientProtocol.CancelAsync(userState) cancels only the pending call started with
        ''' that same userState. Calls started with other userState objects keep running.
        ''' </summary>
        Public Event disp__Call_Report_TotalsCompleted As disp__Call_Report_TotalsCompletedEventHandler
        
        ''' <summary>
        ''' The library will not start a second asynchronous call while another with the same
        ''' userState is still pending. Overlapping requests therefore need distinct userState
        ''' objects.
        ''' </summary>
        Public Event disp__Call_Hourly_RequestCompleted As disp__Call_Hourly_RequestCompletedEventHandler
        
        Public Event disp__Error_Report_TotalsCompleted As disp__Error_Report_TotalsCompletedEventHandler
        
        Public Event disp__Error_Report_Count_TotalsCompleted As disp__Error_Report_Count_TotalsCompletedEventHandler
        
        Public Event disp__Average_AcceptsCompleted As disp__Average_AcceptsCompletedEventHandler
        
        Public Event call_Error_Manager__Pull_ErrorsCompleted As call_Error_Manager__Pull_ErrorsCompletedEventHandler
        
        ''' <summary>
        ''' call_Error_Manager__Save_NotesCompleted and call_Error_Manager__Pull_ErrorsCompleted
        ''' share the call_Error_Manager__ prefix. A handler on one is not called for the other.
        ''' </summary>
        Public Event call_Error_Manager__Save_NotesCompleted As call_Error_Manager__Save_NotesCompletedEventHandler
        
        Public Event Report__Parts_Per_Tech_LoadCompleted As Report__Parts_Per_Tech_LoadCompletedEventHandler
        
        Public Event Report__Parts_Totals_LoadCompleted As Report__Parts_Totals_LoadCompletedEventHandler
        
        Public Event Logs__LocationCompleted As Logs__LocationCompletedEventHandler
        
        Public Event Logs__Location_Shutdown_InsertCompleted As Logs__Location_Shutdown_InsertCompletedEventHandler
        
        ''' <summary>
        ''' Logs__Location_Shutdown__LoadCompleted has a double underscore before Load, while
        ''' Logs__Location_Shutdown_InsertCompleted has a single one.
        ''' </summary>
        Public Event Logs__Location_Shutdown__LoadCompleted As Logs__Location_Shutdown__LoadCompletedEventHandler
        
        Public Event Report__Royalty_Totals_LoadCompleted As Report__Royalty_Totals_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Report__SubArea_VolumeCompleted and Report__SubArea_StatusCompleted differ only in their
        ''' last word. Each fires only for its own request.
        ''' </summary>
        Public Event Report__SubArea_VolumeCompleted As Report__SubArea_VolumeCompletedEventHandler
        
        Public Event Report__SubArea_StatusCompleted As Report__SubArea_StatusCompletedEventHandler
        
        ''' <summary>
        ''' Report__Tech_Completed_Calls_LoadCompleted and
        ''' Report__Tech_Completed_Calls_Load_IICompleted are separate events. Handling only the
        ''' first misses completions of the _II request.
        ''' </summary>
        Public Event Report__Tech_Completed_Calls_LoadCompleted As Report__Tech_Completed_Calls_LoadCompletedEventHandler
        
        Public Event Report__Tech_Completed_Calls_Load_IICompleted As Report__Tech_Completed_Calls_Load_IICompletedEventHandler
        
        Public Event Report__Tech_Update_Completed_CallsCompleted As Report__Tech_Update_Completed_CallsCompletedEventHandler
        
        ''' <summary>
        ''' A search for Log_Payroll_Changes finds only Report__Log_Payroll_Changes_LoadCompleted,
        ''' because LOG__Payroll_ChangesCompleted has two underscores after LOG.
        ''' </summary>
        Public Event LOG__Payroll_ChangesCompleted As LOG__Payroll_ChangesCompletedEventHandler
        
        Public Event Report__Log_Payroll_Changes_LoadCompleted As Report__Log_Payroll_Changes_LoadCompletedEventHandler
        
        Public Event Report__SEM_Calls_LoadCompleted As Report__SEM_Calls_LoadCompletedEventHandler
        
        Public Event Report__Admin_SEM_Calls_LoadCompleted As Report__Admin_SEM_Calls_LoadCompletedEventHandler
        
        Public Event Report__Pulsar_BillingCompleted As Report__Pulsar_BillingCompletedEventHandler
        
        Public Event Report__Pulsar_Billing_DoneCompleted As Report__Pulsar_Billing_DoneCompletedEventHandler
        
        ''' <summary>
        ''' One method may be attached to several Call_Alerts events, one AddHandler each, provided
        ''' its signature fits each delegate type.
        ''' </summary>
        Public Event Call_Alerts_LoadCompleted As Call_Alerts_LoadCompletedEventHandler
        
        Public Event Call_Alerts_AddCompleted As Call_Alerts_AddCompletedEventHandler
        
        Public Event Call_Alerts_UpdateCompleted As Call_Alerts_UpdateCompletedEventHandler
        
        Public Event Call_Alerts_DeleteCompleted As Call_Alerts_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' Load__Makes_Get_DataCompleted and misc_Makes_LoadCompleted are separate events. A
        ''' handler on one is not called when the other request completes.
        ''' </summary>
        Public Event Load__Makes_Get_DataCompleted As Load__Makes_Get_DataCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Total_Calls_LoadCompleted As Report__BRAVEBEX_Total_Calls_LoadCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted As Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Dispatcher_LoadCompleted As Report__BRAVEBEX_Dispatcher_LoadCompletedEventHandler
        
        Public Event ot__HeadersCompleted As ot__HeadersCompletedEventHandler
        
        Public Event ot__LoadCompleted As ot__LoadCompletedEventHandler
        
        ''' <summary>
        ''' The Digital events differ by underscore count. Digital___Headsup_HeadersCompleted and
        ''' Digital___Get_POCompleted have three underscores, while Digital__HeadersCompleted has
        ''' two. Visual Basic ignores case in identifiers but not underscores.
        ''' </summary>
        Public Event Digital__FetchCompleted As Digital__FetchCompletedEventHandler
        
        Public Event Digital__Fetch_HeadsupCompleted As Digital__Fetch_HeadsupCompletedEventHandler
        
        Public Event Digital__Nab_DataCompleted As Digital__Nab_DataCompletedEventHandler
        
        Public Event Digital__AcceptedCompleted As Digital__AcceptedCompletedEventHandler
        
        Public Event Digital__HeadersCompleted As Digital__HeadersCompletedEventHandler
        
        Public Event Digital___Headsup_HeadersCompleted As Digital___Headsup_HeadersCompletedEventHandler
        
        ''' <summary>
        ''' The Digital_Fax__Posts__ events put one underscore after Digital and two on each side of
        ''' Posts, unlike the Digital__ events above.
        ''' </summary>
        Public Event Digital_Fax__Posts__InsertCompleted As Digital_Fax__Posts__InsertCompletedEventHandler
        
        Public Event Digital_Fax__Posts__LoadCompleted As Digital_Fax__Posts__LoadCompletedEventHandler
        
        Public Event Digital_Fax__Posts__DeleteCompleted As Digital_Fax__Posts__DeleteCompletedEventHandler
        
        ''' <summary>
        ''' Digital___Get_POCompleted and Digital___Get_PO__v2Completed are separate events. A
        ''' handler written for one is not raised when the other request completes.
        ''' </summary>
        Public Event Digital___Get_POCompleted As Digital___Get_POCompletedEventHandler
        
        Public Event Digital___Get_PO__v2Completed As Digital___Get_PO__v2CompletedEventHandler
        
        Public Event lsd__Save_Company_InfoCompleted As lsd__Save_Company_InfoCompletedEventHandler
        
        Public Event lsd__Load_Company_InfoCompleted As lsd__Load_Company_InfoCompletedEventHandler
        
        ''' <summary>
        ''' lsd__Save_Comp_OthCompleted abbreviates Company to Comp, while
        ''' lsd__Load_Company_OthCompleted spells it out. A name built from its partner by swapping
        ''' Save and Load will not compile.
        ''' </summary>
        Public Event lsd__Save_Comp_OthCompleted As lsd__Save_Comp_OthCompletedEventHandler
        
        Public Event lsd__Save_MSA_ZipCompleted As lsd__Save_MSA_ZipCompletedEventHandler
        
        Public Event lsd__Load_Company_OthCompleted As lsd__Load_Company_OthCompletedEventHandler
        
        ''' <summary>
        ''' lsd__Load_loc_ZipCompleted is written with a lowercase loc. Visual Basic resolves it
        ''' regardless of case, but the underscores must still match exactly.
        ''' </summary>
        Public Event lsd__Load_loc_ZipCompleted As lsd__Load_loc_ZipCompletedEventHandler
        
        Public Event lsd__Save_Loc_MSACompleted As lsd__Save_Loc_MSACompletedEventHandler
        
        Public Event lsd__Load_Loc_MSACompleted As lsd__Load_Loc_MSACompletedEventHandler
        
        Public Event lsd__Save_Loc_AddCompleted As lsd__Save_Loc_AddCompletedEventHandler
        
        Public Event lsd__Load_Loc_AddCompleted As lsd__Load_Loc_AddCompletedEventHandler
        
        ''' <summary>
        ''' These events spell Lock with a k, unlike the _Loc_ events above. A rename keyed on Loc_
        ''' does not reach them.
        ''' </summary>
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
        
        ''' <summary>
        ''' acc_Add_New_AccountsCompleted has an extra New that the other three acc_ events lack.
        ''' </summary>
        Public Event acc_Add_New_AccountsCompleted As acc_Add_New_AccountsCompletedEventHandler
        
        Public Event acc_Update_AccountsCompleted As acc_Update_AccountsCompletedEventHandler
        
        Public Event acc_Delete_AccountsCompleted As acc_Delete_AccountsCompletedEventHandler
        
        Public Event per__Call_Mistakes_UpdateCompleted As per__Call_Mistakes_UpdateCompletedEventHandler
        
        Public Event per__Call_Mistakes_AddCompleted As per__Call_Mistakes_AddCompletedEventHandler
        
        Public Event per__Call_Mistakes_LoadCompleted As per__Call_Mistakes_LoadCompletedEventHandler
        
        Public Event per__extra_info_UpdateCompleted As per__extra_info_UpdateCompletedEventHandler
        
        Public Event Email_NoteCompleted As Email_NoteCompletedEventHandler
        
        Public Event run_me_bitchCompleted As run_me_bitchCompletedEventHandler
        
        ''' <summary>
        ''' pulsar_account__SignupCompleted and pulsar__Special_Accounts_AssignCompleted place their
        ''' double underscores in different spots, so copy each name exactly.
        ''' </summary>
        Public Event pulsar_account__SignupCompleted As pulsar_account__SignupCompletedEventHandler
        
        Public Event pulsar__Special_Accounts_AssignCompleted As pulsar__Special_Accounts_AssignCompletedEventHandler
        
        Public Event pulsar_Get_DisputedCompleted As pulsar_Get_DisputedCompletedEventHandler
        
        Public Event pulsar_LS_Scheduled_NewCompleted As pulsar_LS_Scheduled_NewCompletedEventHandler
        
        ''' <summary>
        ''' The four pulsar_LS__Set_ events have two underscores after LS, while
        ''' pulsar_LS_Scheduled_New and _Get have one.
        ''' </summary>
        Public Event pulsar_LS__Set_ActionCompleted As pulsar_LS__Set_ActionCompletedEventHandler
        
        Public Event pulsar_LS__Set_TechCompleted As pulsar_LS__Set_TechCompletedEventHandler
        
        Public Event pulsar_LS__Set_QuoteCompleted As pulsar_LS__Set_QuoteCompletedEventHandler
        
        Public Event pulsar_LS__Set_NotesCompleted As pulsar_LS__Set_NotesCompletedEventHandler
        
        Public Event pulsar_LS_Scheduled_GetCompleted As pulsar_LS_Scheduled_GetCompletedEventHandler
        
        ''' <summary>
        ''' misc_ServerTimeCompleted is the only misc_ event whose name has no Load suffix.
        ''' </summary>
        Public Event misc_ServerTimeCompleted As misc_ServerTimeCompletedEventHandler
        
        Public Event misc_Models_LoadCompleted As misc_Models_LoadCompletedEventHandler
        
        Public Event misc_Makes_LoadCompleted As misc_Makes_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Login_CheckCompleted is distinct from Check_Login_AlsaVanCompleted above, despite the
        ''' similar wording.
        ''' </summary>
        Public Event Login_CheckCompleted As Login_CheckCompletedEventHandler
        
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
        ''' separate events. Each fires only for its own request.
        ''' </summary>
        Public Event times_Pricing_UpdateNotesNewCompleted As times_Pricing_UpdateNotesNewCompletedEventHandler
        
        Public Event times_Pricing_UpdateNotesCompleted As times_Pricing_UpdateNotesCompletedEventHandler
        
        ''' <summary>
        ''' times_KeyGrids_ and times_Keys_ events share only times_Key. Handlers on one group are
        ''' not called for the other.
        ''' </summary>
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
        
        Public Event times_Prog_Machines_HeadersCompleted As times_Prog_Machines_HeadersCompletedEventHandler
        
        Public Event times_Prog_Machines_LoadCompleted As times_Prog_Machines_LoadCompletedEventHandler
        
        ''' <summary>
        ''' The five times_Tran_Programming_ events each fire only for their own request, even
        ''' though all five share this prefix.
        ''' </summary>
        Public Event times_Tran_Programming_HeadersCompleted As times_Tran_Programming_HeadersCompletedEventHandler
        
        Public Event times_Tran_Programming_LoadCompleted As times_Tran_Programming_LoadCompletedEventHandler
        
        Public Event times_Tran_Programming_UpdateCompleted As times_Tran_Programming_UpdateCompletedEventHandler
        
        Public Event times_Tran_Programming_AddCompleted As times_Tran_Programming_AddCompletedEventHandler
        
        Public Event times_Tran_Programming_DeleteCompleted As times_Tran_Programming_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' The times__PricingProfiles__ events use double underscores both after times and before
        ''' the last word, unlike the single-underscore times_ events above.
        ''' </summary>
        Public Event times__PricingProfiles__Load_TitlesCompleted As times__PricingProfiles__Load_TitlesCompletedEventHandler
        
        Public Event times__PricingProfiles__Load_DataCompleted As times__PricingProfiles__Load_DataCompletedEventHandler
        
        ''' <summary>
        ''' times__PricingProfiles__UpdateCompleted is distinct from times_Pricing_UpdateCompleted
        ''' above. The two names differ both in underscores and in the word Profiles.
        ''' </summary>
        Public Event times__PricingProfiles__UpdateCompleted As times__PricingProfiles__UpdateCompletedEventHandler
        
    End Class

End Namespace
