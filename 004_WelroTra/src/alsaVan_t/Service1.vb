Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://wser.example/pserv/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There are 133 SendOrPostCallback fields, running from here to
        ''' times__PricingProfiles__UpdateOperationCompleted. Each one pairs with a Public Event
        ''' further down that has the same stem plus "Completed". Keep the two lists matched one to
        ''' one when adding or removing an operation. None of these fields has an initializer, so
        ''' each starts as Nothing for every new Service1.
        ''' </summary>
        Private per_Acc_Info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' per__Check_Login, LON_per__Check_Login and Login_Check are three separate operations.
        ''' Each has its own callback field and its own event. A handler attached to one of these
        ''' events never receives completions of the other two, so the screen doing the login must
        ''' subscribe to the event of the operation it actually calls.
        ''' </summary>
        Private per__Check_LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Check_UserNameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like every callback field in this run, it is Private, so only code inside Service1 can
        ''' read or replace it, including code in other partial parts of the class. A subclass
        ''' cannot reach it.
        ''' </summary>
        Private per__Skill_Set_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Worked naming example: the stem Report__Today gives the field
        ''' Report__TodayOperationCompleted, the event Report__TodayCompleted and the handler type
        ''' Report__TodayCompletedEventHandler. Renaming the operation means renaming all three
        ''' together, or the pairing is lost.
        ''' </summary>
        Private Report__TodayOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A SendOrPostCallback wraps a Sub that takes one Object argument and returns nothing. Any
        ''' method assigned here must have that shape, for example Sub OnDone(arg As Object).
        ''' </summary>
        Private per__adv_WU_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While this field is still Nothing, invoking it directly would throw a
        ''' NullReferenceException. Any code that calls it must assign a target first.
        ''' </summary>
        Private per__adv_Evaluations_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The field belongs to each instance. Two Service1 objects each keep their own
        ''' per__adv_Evaluations_Load callback, and setting it on one leaves the other unchanged.
        ''' </summary>
        Private per__adv_Evaluations_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with the event Request_Report_per__adv_EvaluationsCompleted. The Group variant
        ''' that follows has its own slot, so the two report requests never share a completion path.
        ''' </summary>
        Private Request_Report_per__adv_EvaluationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Request_Report_per__adv_Group_EvaluationsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The disp__ fields for Call_Report_Totals, Call_Hourly_Request and the two Error_Report
        ''' operations are four independent slots. A finished call on any one of them passes through
        ''' its own field only.
        ''' </summary>
        Private disp__Call_Report_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Call_Hourly_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' disp__Error_Report_Totals and disp__Error_Report_Count_Totals are separate operations
        ''' that complete independently. A screen that shows both waits for two events, and either
        ''' one may arrive first.
        ''' </summary>
        Private disp__Error_Report_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The stem has Count in the middle: disp__Error_Report_Count_Totals. Partner members must
        ''' spell it exactly, because a near miss compiles as an unrelated identifier instead of
        ''' failing.
        ''' </summary>
        Private disp__Error_Report_Count_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private disp__Average_AcceptsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pull_Errors and Save_Notes under call_Error_Manager__ have distinct slots. A Save_Notes
        ''' completion never passes through this field.
        ''' </summary>
        Private call_Error_Manager__Pull_ErrorsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private call_Error_Manager__Save_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Parts_Per_Tech_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Parts_Totals_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Logs__Location keeps a double underscore after Logs. Visual Basic treats every
        ''' underscore as part of the identifier, so Logs_Location would be a different name.
        ''' </summary>
        Private Logs__LocationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Royalty_Totals_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SubArea_VolumeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SubArea_StatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Tech_Completed_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Report__Tech_Completed_Calls_Load and Report__Tech_Completed_Calls_Load_II are distinct
        ''' operations, each with its own callback and event. Code waiting on one must subscribe to
        ''' that one by its exact name.
        ''' </summary>
        Private Report__Tech_Completed_Calls_Load_IIOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Tech_Update_Completed_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' LOG__Payroll_Changes and Report__Log_Payroll_Changes_Load differ by more than letter
        ''' case, so both can exist. Two stems that differed only in case would collide, because
        ''' Visual Basic identifiers are case-insensitive.
        ''' </summary>
        Private LOG__Payroll_ChangesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Log_Payroll_Changes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__SEM_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Report__Admin_SEM_Calls_Load has a slot separate from Report__SEM_Calls_Load above it.
        ''' An admin report completion is never delivered through the plain SEM slot.
        ''' </summary>
        Private Report__Admin_SEM_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begins the four Call_Alerts slots: Load, Add, Update and Delete. They are declared in
        ''' that order both here and in the event list below.
        ''' </summary>
        Private Call_Alerts_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call_Alerts_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Makes_Get_Data is a different stem from misc_Makes_Load further down. Each has its
        ''' own slot and its own event.
        ''' </summary>
        Private Load__Makes_Get_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The six Report__BRAVEBEX_ fields share a prefix, but each belongs to its own operation.
        ''' Pairing uses the full stem, so Total_Calls_Load and Call_Totals never share a slot.
        ''' </summary>
        Private Report__BRAVEBEX_Total_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Dispatcher_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Call_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__BRAVEBEX_Get_ProvidersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report__Vehicle_Open_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Report__Call_Type_Breakdown_Load and Report__Vehicle_Open_Breakdown_Load above it are
        ''' separate slots, even though their stems end alike.
        ''' </summary>
        Private Report__Call_Type_Breakdown_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The LON_ slots mix underscore counts after per. LON_per__New_Personnel and
        ''' LON_per__Check_Login use two underscores, while LON_per_Load_Acc_Info uses one. Each
        ''' spelling must be kept as it stands.
        ''' </summary>
        Private LON_per__New_PersonnelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per_Load_Acc_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LON_per__Check_LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ot__Headers and ot__Load are two slots. Code that needs both results gets two separate
        ''' completions.
        ''' </summary>
        Private ot__HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ot__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__FetchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__Fetch_HeadsupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__Nab_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__AcceptedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital__HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Digital___Headsup_Headers and Digital___Get_PO have three underscores after Digital,
        ''' while the other Digital entries have two. Copy the stem exactly when pairing field,
        ''' event and handler type.
        ''' </summary>
        Private Digital___Headsup_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Digital___Get_POOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' From here through lsd__Save_Parts, the lsd__ Save and Load slots appear in mixed order.
        ''' A Save field is not always next to its Load partner.
        ''' </summary>
        Private lsd__Save_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Save stem lsd__Save_Comp_Oth is matched on the load side by lsd__Load_Company_Oth,
        ''' not by Load_Comp_Oth. So Save and Load stems cannot be derived from each other by
        ''' swapping one word.
        ''' </summary>
        Private lsd__Save_Comp_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_MSA_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Company_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lower-case loc in lsd__Load_loc_Zip differs from other stems only in case. Since
        ''' Visual Basic ignores case, declaring lsd__Load_Loc_ZipOperationCompleted would duplicate
        ''' this field instead of adding a new one.
        ''' </summary>
        Private lsd__Load_loc_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lock_Gen and Lock_Serv each have a Save slot and a Load slot, four fields in all. They
        ''' are declared as both Saves, then both Loads.
        ''' </summary>
        Private lsd__Save_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' lsd__Save_Oth__Disp has two underscores before Disp, while the Load field that follows
        ''' has one. The Ship pair below repeats this mismatch, so each name must be copied as
        ''' written.
        ''' </summary>
        Private lsd__Save_Oth__DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth__ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Here Load_Parts comes before Save_Parts, the reverse of most lsd__ pairs above. When
        ''' looking for a partner field, check both neighbours.
        ''' </summary>
        Private lsd__Load_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four acc_ slots cover loading, adding, updating and deleting accounts. The add stem
        ''' is acc_Add_New_Accounts, with New, and its event and handler type must repeat that word.
        ''' </summary>
        Private acc_Load_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Add_New_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Update_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private acc_Delete_AccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' per__Call_Mistakes has Update, Add and Load slots, in that order. Each is distinct, and
        ''' there is no Delete slot for this stem.
        ''' </summary>
        Private per__Call_Mistakes_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Call_Mistakes_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__Call_Mistakes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' per__extra_info and lsd__extra_info differ only in prefix. Their Update and Load slots
        ''' are interleaved here as per, lsd, per, lsd.
        ''' </summary>
        Private per__extra_info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__extra_info_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private per__extra_info_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__extra_info_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' per__adv_WU_Load is declared far from per__adv_WU_Update near the top of the list. They
        ''' are still separate slots with separate events.
        ''' </summary>
        Private per__adv_WU_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Email_NoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private run_me_bitchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The pulsar_ slots run from here to pulsar_LS_Scheduled_Get. pulsar_account__Signup uses
        ''' lower-case account, the LS__Set_ stems use two underscores after LS, and the
        ''' LS_Scheduled_ stems use one.
        ''' </summary>
        Private pulsar_account__SignupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_Get_DisputedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS_Scheduled_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_ActionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_TechOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_QuoteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS__Set_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_LS_Scheduled_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SendOrPostCallback is the delegate type that SoapHttpClientProtocol.InvokeAsync takes
        ''' for its completion step. When one of these fields is passed there, it is run through the
        ''' SynchronizationContext captured when the call starts. Under Windows Forms, that is the
        ''' UI thread only if the call was started on the UI thread.
        ''' </summary>
        Private misc_ServerTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' misc_Models_Load and misc_Makes_Load are two slots, both separate from
        ''' Load__Makes_Get_Data declared earlier.
        ''' </summary>
        Private misc_Models_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private misc_Makes_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Login_CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The times_ slots from here on use one underscore after times. The last three slots,
        ''' under times__PricingProfiles__, use two.
        ''' </summary>
        Private times_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_UsernameOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times_Username and times_Password are separate slots. Code that needs both results waits
        ''' for two independent completions, in either order.
        ''' </summary>
        Private times_PasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The times_Pricing family has seven slots: Headers, Load, Add, Update, Delete and the two
        ''' notes operations. Each needs its own event subscription.
        ''' </summary>
        Private times_Pricing_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times_Pricing_UpdateNotesNew and times_Pricing_UpdateNotes keep separate callbacks. A
        ''' handler written for one does not fire when the other completes.
        ''' </summary>
        Private times_Pricing_UpdateNotesNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Pricing_UpdateNotesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The times_KeyGrids family has five slots: Headers, Load, Update, Add and Delete.
        ''' </summary>
        Private times_KeyGrids_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Within the KeyGrids, Keys and Tran_Programming families, Update and Add are declared in
        ''' differing order. The order of declarations in the class has no effect on behavior, so
        ''' reordering these lines changes nothing at run time.
        ''' </summary>
        Private times_KeyGrids_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_KeyGrids_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The times_Keys family also has five slots, here declared as Headers, Load, Add, Update
        ''' and Delete.
        ''' </summary>
        Private times_Keys_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Keys_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times_Prog_Machines has only Headers and Load slots here, with no Add, Update or Delete.
        ''' </summary>
        Private times_Prog_Machines_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Prog_Machines_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' times_Tran_Programming has five slots: Headers, Load, Update, Add and Delete.
        ''' </summary>
        Private times_Tran_Programming_HeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times_Tran_Programming_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This stem has two underscores after times and two after PricingProfiles. A stem spelled
        ''' times_PricingProfiles_Load_Titles would be an unrelated identifier.
        ''' </summary>
        Private times__PricingProfiles__Load_TitlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private times__PricingProfiles__Load_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last callback field. The event list below ends with its partner,
        ''' times__PricingProfiles__UpdateCompleted.
        ''' </summary>
        Private times__PricingProfiles__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This Boolean has no initializer, so it starts False in every new Service1.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' There are 133 events, one for each callback field above and in the same order. A handler
        ''' must match the signature of the event's delegate type exactly. In Visual Basic, raising
        ''' an event that has no handler attached does nothing. So if no code subscribes to an
        ''' operation's Completed event, that operation's result goes unseen.
        ''' </summary>
        Public Event per_Acc_Info_UpdateCompleted As per_Acc_Info_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Handlers on one event run one after another on the thread that raises it, in the order
        ''' they were attached. Attaching the same handler twice makes it run twice. An exception
        ''' from one handler stops the handlers after it from running.
        ''' </summary>
        Public Event per__Check_LoginCompleted As per__Check_LoginCompletedEventHandler
        
        ''' <summary>
        ''' For each event, Visual Basic creates a hidden backing field named after the event plus
        ''' Event, here per__Check_UserNameCompletedEvent. No other member of Service1 may take that
        ''' name.
        ''' </summary>
        Public Event per__Check_UserNameCompleted As per__Check_UserNameCompletedEventHandler
        
        ''' <summary>
        ''' RaiseEvent for this event can appear only in code inside Service1. Outside code can
        ''' attach through AddHandler or a WithEvents variable with Handles, but it can never raise
        ''' the event.
        ''' </summary>
        Public Event per__Skill_Set_LoadCompleted As per__Skill_Set_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Overlapping calls to the same operation all complete through this one event. The event
        ''' alone does not tell a handler which call has just finished.
        ''' </summary>
        Public Event Report__TodayCompleted As Report__TodayCompletedEventHandler
        
        ''' <summary>
        ''' Attaching a handler stores a reference to the handler's target object in this Service1.
        ''' A subscribing form therefore stays reachable for as long as the Service1 does, unless
        ''' RemoveHandler is called with the same handler.
        ''' </summary>
        Public Event per__adv_WU_UpdateCompleted As per__adv_WU_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' When a handler was attached twice, RemoveHandler removes one copy. The other copy still
        ''' runs on the next completion.
        ''' </summary>
        Public Event per__adv_Evaluations_AddCompleted As per__adv_Evaluations_AddCompletedEventHandler
        
        ''' <summary>
        ''' A class that holds Service1 in a WithEvents variable is detached from the old instance
        ''' and attached to the new one each time that variable is reassigned, so Handles clauses
        ''' follow the current instance.
        ''' </summary>
        Public Event per__adv_Evaluations_LoadCompleted As per__adv_Evaluations_LoadCompletedEventHandler
        
        ''' <summary>
        ''' The delegate type after As fixes the handler signature. Changing it to another type
        ''' breaks every existing AddHandler and Handles that targets this event.
        ''' </summary>
        Public Event Request_Report_per__adv_EvaluationsCompleted As Request_Report_per__adv_EvaluationsCompletedEventHandler
        
        Public Event Request_Report_per__adv_Group_EvaluationsCompleted As Request_Report_per__adv_Group_EvaluationsCompletedEventHandler
        
        ''' <summary>
        ''' These are instance events. Subscribing on one Service1 never observes completions of
        ''' calls made through another instance.
        ''' </summary>
        Public Event disp__Call_Report_TotalsCompleted As disp__Call_Report_TotalsCompletedEventHandler
        
        Public Event disp__Call_Hourly_RequestCompleted As disp__Call_Hourly_RequestCompletedEventHandler
        
        Public Event disp__Error_Report_TotalsCompleted As disp__Error_Report_TotalsCompletedEventHandler
        
        Public Event disp__Error_Report_Count_TotalsCompleted As disp__Error_Report_Count_TotalsCompletedEventHandler
        
        Public Event disp__Average_AcceptsCompleted As disp__Average_AcceptsCompletedEventHandler
        
        Public Event call_Error_Manager__Pull_ErrorsCompleted As call_Error_Manager__Pull_ErrorsCompletedEventHandler
        
        Public Event call_Error_Manager__Save_NotesCompleted As call_Error_Manager__Save_NotesCompletedEventHandler
        
        Public Event Report__Parts_Per_Tech_LoadCompleted As Report__Parts_Per_Tech_LoadCompletedEventHandler
        
        Public Event Report__Parts_Totals_LoadCompleted As Report__Parts_Totals_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Logs__LocationCompleted keeps the double underscore of its field. Logs_LocationCompleted
        ''' would be a separate, unrelated name.
        ''' </summary>
        Public Event Logs__LocationCompleted As Logs__LocationCompletedEventHandler
        
        Public Event Report__Royalty_Totals_LoadCompleted As Report__Royalty_Totals_LoadCompletedEventHandler
        
        Public Event Report__SubArea_VolumeCompleted As Report__SubArea_VolumeCompletedEventHandler
        
        Public Event Report__SubArea_StatusCompleted As Report__SubArea_StatusCompletedEventHandler
        
        Public Event Report__Tech_Completed_Calls_LoadCompleted As Report__Tech_Completed_Calls_LoadCompletedEventHandler
        
        ''' <summary>
        ''' This is the completion event for the _II variant only. It is not raised for
        ''' Report__Tech_Completed_Calls_Load.
        ''' </summary>
        Public Event Report__Tech_Completed_Calls_Load_IICompleted As Report__Tech_Completed_Calls_Load_IICompletedEventHandler
        
        ''' <summary>
        ''' Report__Tech_Update_Completed_Calls is a third Tech stem beside Load and Load_II. Its
        ''' completion is raised only on this event.
        ''' </summary>
        Public Event Report__Tech_Update_Completed_CallsCompleted As Report__Tech_Update_Completed_CallsCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic identifiers ignore case, so adding an event named
        ''' Log__Payroll_ChangesCompleted would clash with this one.
        ''' </summary>
        Public Event LOG__Payroll_ChangesCompleted As LOG__Payroll_ChangesCompletedEventHandler
        
        Public Event Report__Log_Payroll_Changes_LoadCompleted As Report__Log_Payroll_Changes_LoadCompletedEventHandler
        
        Public Event Report__SEM_Calls_LoadCompleted As Report__SEM_Calls_LoadCompletedEventHandler
        
        Public Event Report__Admin_SEM_Calls_LoadCompleted As Report__Admin_SEM_Calls_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Call_Alerts Load, Add, Update and Delete each raise their own event. A finished Add is
        ''' signalled only on the Add event, never on the Load event. To show fresh data after an
        ''' Add, a separate Load call has to complete.
        ''' </summary>
        Public Event Call_Alerts_LoadCompleted As Call_Alerts_LoadCompletedEventHandler
        
        Public Event Call_Alerts_AddCompleted As Call_Alerts_AddCompletedEventHandler
        
        Public Event Call_Alerts_UpdateCompleted As Call_Alerts_UpdateCompletedEventHandler
        
        Public Event Call_Alerts_DeleteCompleted As Call_Alerts_DeleteCompletedEventHandler
        
        Public Event Load__Makes_Get_DataCompleted As Load__Makes_Get_DataCompletedEventHandler
        
        ''' <summary>
        ''' BRAVEBEX handlers are matched by the full event name. A handler attached to
        ''' Report__BRAVEBEX_Call_TotalsCompleted is not called when Total_Calls_Load finishes.
        ''' </summary>
        Public Event Report__BRAVEBEX_Total_Calls_LoadCompleted As Report__BRAVEBEX_Total_Calls_LoadCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted As Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Dispatcher_LoadCompleted As Report__BRAVEBEX_Dispatcher_LoadCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Breakout_Get_SourceCompleted As Report__BRAVEBEX_Breakout_Get_SourceCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Call_TotalsCompleted As Report__BRAVEBEX_Call_TotalsCompletedEventHandler
        
        Public Event Report__BRAVEBEX_Get_ProvidersCompleted As Report__BRAVEBEX_Get_ProvidersCompletedEventHandler
        
        Public Event Report__Vehicle_Open_Breakdown_LoadCompleted As Report__Vehicle_Open_Breakdown_LoadCompletedEventHandler
        
        Public Event Report__Call_Type_Breakdown_LoadCompleted As Report__Call_Type_Breakdown_LoadCompletedEventHandler
        
        ''' <summary>
        ''' The three LON_ events sit between the report events and the ot__ events, the same
        ''' position their fields hold above. This keeps each field and its event at matching places
        ''' in the two lists.
        ''' </summary>
        Public Event LON_per__New_PersonnelCompleted As LON_per__New_PersonnelCompletedEventHandler
        
        Public Event LON_per_Load_Acc_InfoCompleted As LON_per_Load_Acc_InfoCompletedEventHandler
        
        Public Event LON_per__Check_LoginCompleted As LON_per__Check_LoginCompletedEventHandler
        
        ''' <summary>
        ''' ot__HeadersCompleted and ot__LoadCompleted are raised separately. Code that needs both
        ''' waits for both events, in whatever order they arrive.
        ''' </summary>
        Public Event ot__HeadersCompleted As ot__HeadersCompletedEventHandler
        
        Public Event ot__LoadCompleted As ot__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Each of the Digital__ operations completes on its own event. Fetch and Fetch_Headsup are
        ''' separate, and so are Headers and ___Headsup_Headers.
        ''' </summary>
        Public Event Digital__FetchCompleted As Digital__FetchCompletedEventHandler
        
        Public Event Digital__Fetch_HeadsupCompleted As Digital__Fetch_HeadsupCompletedEventHandler
        
        Public Event Digital__Nab_DataCompleted As Digital__Nab_DataCompletedEventHandler
        
        Public Event Digital__AcceptedCompleted As Digital__AcceptedCompletedEventHandler
        
        Public Event Digital__HeadersCompleted As Digital__HeadersCompletedEventHandler
        
        Public Event Digital___Headsup_HeadersCompleted As Digital___Headsup_HeadersCompletedEventHandler
        
        ''' <summary>
        ''' Digital___Get_POCompleted has three underscores after Digital, matching its field. A
        ''' handler that names it with two underscores will not compile against this event.
        ''' </summary>
        Public Event Digital___Get_POCompleted As Digital___Get_POCompletedEventHandler
        
        ''' <summary>
        ''' The lsd__ Save and Load operations come in pairs, each with its own event. A finished
        ''' Save does not raise the matching Load event.
        ''' </summary>
        Public Event lsd__Save_Company_InfoCompleted As lsd__Save_Company_InfoCompletedEventHandler
        
        Public Event lsd__Load_Company_InfoCompleted As lsd__Load_Company_InfoCompletedEventHandler
        
        Public Event lsd__Save_Comp_OthCompleted As lsd__Save_Comp_OthCompletedEventHandler
        
        Public Event lsd__Save_MSA_ZipCompleted As lsd__Save_MSA_ZipCompletedEventHandler
        
        Public Event lsd__Load_Company_OthCompleted As lsd__Load_Company_OthCompletedEventHandler
        
        ''' <summary>
        ''' lsd__Load_loc_ZipCompleted keeps the lower-case loc. Because of case-insensitivity, an
        ''' event spelled lsd__Load_Loc_ZipCompleted would be the same identifier and a duplicate
        ''' declaration.
        ''' </summary>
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
        
        ''' <summary>
        ''' lsd__Save_Oth__DispCompleted keeps the double underscore before Disp, while its Load
        ''' partner has one. AddHandler and Handles clauses must name each spelling exactly.
        ''' </summary>
        Public Event lsd__Save_Oth__DispCompleted As lsd__Save_Oth__DispCompletedEventHandler
        
        Public Event lsd__Load_Oth_DispCompleted As lsd__Load_Oth_DispCompletedEventHandler
        
        Public Event lsd__Save_Oth__ShipCompleted As lsd__Save_Oth__ShipCompletedEventHandler
        
        Public Event lsd__Load_Oth_ShipCompleted As lsd__Load_Oth_ShipCompletedEventHandler
        
        Public Event lsd__Load_PartsCompleted As lsd__Load_PartsCompletedEventHandler
        
        ''' <summary>
        ''' lsd__Save_PartsCompleted closes the lsd__ Save and Load events. A finished parts save
        ''' still needs a separate lsd__Load_Parts completion before fresh parts data can be shown.
        ''' </summary>
        Public Event lsd__Save_PartsCompleted As lsd__Save_PartsCompletedEventHandler
        
        ''' <summary>
        ''' The acc_ account operations follow the same split: load, add, update and delete each
        ''' complete on a separate event.
        ''' </summary>
        Public Event acc_Load_AccountsCompleted As acc_Load_AccountsCompletedEventHandler
        
        ''' <summary>
        ''' The event name keeps New, as acc_Add_New_AccountsCompleted. Its handler type is
        ''' acc_Add_New_AccountsCompletedEventHandler.
        ''' </summary>
        Public Event acc_Add_New_AccountsCompleted As acc_Add_New_AccountsCompletedEventHandler
        
        Public Event acc_Update_AccountsCompleted As acc_Update_AccountsCompletedEventHandler
        
        Public Event acc_Delete_AccountsCompleted As acc_Delete_AccountsCompletedEventHandler
        
        ''' <summary>
        ''' per__Call_Mistakes has Update, Add and Load events, each raised only for its own
        ''' operation.
        ''' </summary>
        Public Event per__Call_Mistakes_UpdateCompleted As per__Call_Mistakes_UpdateCompletedEventHandler
        
        Public Event per__Call_Mistakes_AddCompleted As per__Call_Mistakes_AddCompletedEventHandler
        
        Public Event per__Call_Mistakes_LoadCompleted As per__Call_Mistakes_LoadCompletedEventHandler
        
        ''' <summary>
        ''' per__extra_info_UpdateCompleted and lsd__extra_info_UpdateCompleted are distinct. A
        ''' handler on the per__ event sees nothing of the lsd__ update.
        ''' </summary>
        Public Event per__extra_info_UpdateCompleted As per__extra_info_UpdateCompletedEventHandler
        
        Public Event lsd__extra_info_UpdateCompleted As lsd__extra_info_UpdateCompletedEventHandler
        
        Public Event per__extra_info_LoadCompleted As per__extra_info_LoadCompletedEventHandler
        
        Public Event lsd__extra_info_LoadCompleted As lsd__extra_info_LoadCompletedEventHandler
        
        ''' <summary>
        ''' per__adv_WU_LoadCompleted is separate from per__adv_WU_UpdateCompleted, which is
        ''' declared near the top of the list. A finished update is signalled only on the update
        ''' event.
        ''' </summary>
        Public Event per__adv_WU_LoadCompleted As per__adv_WU_LoadCompletedEventHandler
        
        Public Event Email_NoteCompleted As Email_NoteCompletedEventHandler
        
        Public Event run_me_bitchCompleted As run_me_bitchCompletedEventHandler
        
        ''' <summary>
        ''' pulsar_account__SignupCompleted keeps the lower-case account and the double underscore
        ''' of its field.
        ''' </summary>
        Public Event pulsar_account__SignupCompleted As pulsar_account__SignupCompletedEventHandler
        
        Public Event pulsar_Get_DisputedCompleted As pulsar_Get_DisputedCompletedEventHandler
        
        Public Event pulsar_LS_Scheduled_NewCompleted As pulsar_LS_Scheduled_NewCompletedEventHandler
        
        ''' <summary>
        ''' The four pulsar_LS__Set_ events (Action, Tech, Quote and Notes) are raised
        ''' independently. Code that issues several of these calls must wait on each event it needs.
        ''' </summary>
        Public Event pulsar_LS__Set_ActionCompleted As pulsar_LS__Set_ActionCompletedEventHandler
        
        Public Event pulsar_LS__Set_TechCompleted As pulsar_LS__Set_TechCompletedEventHandler
        
        Public Event pulsar_LS__Set_QuoteCompleted As pulsar_LS__Set_QuoteCompletedEventHandler
        
        Public Event pulsar_LS__Set_NotesCompleted As pulsar_LS__Set_NotesCompletedEventHandler
        
        ''' <summary>
        ''' pulsar_LS_Scheduled_GetCompleted is distinct from pulsar_LS_Scheduled_NewCompleted. A
        ''' finished New call does not raise this event.
        ''' </summary>
        Public Event pulsar_LS_Scheduled_GetCompleted As pulsar_LS_Scheduled_GetCompletedEventHandler
        
        ''' <summary>
        ''' misc_ServerTimeCompleted is raised per call. Overlapping calls each raise it once, with
        ''' no ordering between them.
        ''' </summary>
        Public Event misc_ServerTimeCompleted As misc_ServerTimeCompletedEventHandler
        
        Public Event misc_Models_LoadCompleted As misc_Models_LoadCompletedEventHandler
        
        Public Event misc_Makes_LoadCompleted As misc_Makes_LoadCompletedEventHandler
        
        Public Event Login_CheckCompleted As Login_CheckCompletedEventHandler
        
        Public Event times_VersionCompleted As times_VersionCompletedEventHandler
        
        Public Event times_UsernameCompleted As times_UsernameCompletedEventHandler
        
        ''' <summary>
        ''' times_PasswordCompleted and times_UsernameCompleted are separate events. A handler on
        ''' one gets nothing when the other finishes.
        ''' </summary>
        Public Event times_PasswordCompleted As times_PasswordCompletedEventHandler
        
        Public Event times_Pricing_HeadersCompleted As times_Pricing_HeadersCompletedEventHandler
        
        Public Event times_Pricing_LoadCompleted As times_Pricing_LoadCompletedEventHandler
        
        Public Event times_Pricing_AddCompleted As times_Pricing_AddCompletedEventHandler
        
        Public Event times_Pricing_UpdateCompleted As times_Pricing_UpdateCompletedEventHandler
        
        Public Event times_Pricing_DeleteCompleted As times_Pricing_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' This is the completion event for times_Pricing_UpdateNotesNew only. Subscribe to
        ''' times_Pricing_UpdateNotesCompleted as well if both calls are made.
        ''' </summary>
        Public Event times_Pricing_UpdateNotesNewCompleted As times_Pricing_UpdateNotesNewCompletedEventHandler
        
        Public Event times_Pricing_UpdateNotesCompleted As times_Pricing_UpdateNotesCompletedEventHandler
        
        ''' <summary>
        ''' The five times_KeyGrids events follow the same order as their fields: Headers, Load,
        ''' Update, Add and Delete.
        ''' </summary>
        Public Event times_KeyGrids_HeadersCompleted As times_KeyGrids_HeadersCompletedEventHandler
        
        Public Event times_KeyGrids_LoadCompleted As times_KeyGrids_LoadCompletedEventHandler
        
        Public Event times_KeyGrids_UpdateCompleted As times_KeyGrids_UpdateCompletedEventHandler
        
        Public Event times_KeyGrids_AddCompleted As times_KeyGrids_AddCompletedEventHandler
        
        Public Event times_KeyGrids_DeleteCompleted As times_KeyGrids_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' The five times_Keys events follow their fields in order: Headers, Load, Add, Update and
        ''' Delete.
        ''' </summary>
        Public Event times_Keys_HeadersCompleted As times_Keys_HeadersCompletedEventHandler
        
        Public Event times_Keys_LoadCompleted As times_Keys_LoadCompletedEventHandler
        
        Public Event times_Keys_AddCompleted As times_Keys_AddCompletedEventHandler
        
        Public Event times_Keys_UpdateCompleted As times_Keys_UpdateCompletedEventHandler
        
        Public Event times_Keys_DeleteCompleted As times_Keys_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' times_Prog_Machines has only Headers and Load events, matching its two fields.
        ''' </summary>
        Public Event times_Prog_Machines_HeadersCompleted As times_Prog_Machines_HeadersCompletedEventHandler
        
        Public Event times_Prog_Machines_LoadCompleted As times_Prog_Machines_LoadCompletedEventHandler
        
        ''' <summary>
        ''' The five times_Tran_Programming events match their fields one to one, including Update
        ''' declared before Add.
        ''' </summary>
        Public Event times_Tran_Programming_HeadersCompleted As times_Tran_Programming_HeadersCompletedEventHandler
        
        Public Event times_Tran_Programming_LoadCompleted As times_Tran_Programming_LoadCompletedEventHandler
        
        Public Event times_Tran_Programming_UpdateCompleted As times_Tran_Programming_UpdateCompletedEventHandler
        
        Public Event times_Tran_Programming_AddCompleted As times_Tran_Programming_AddCompletedEventHandler
        
        Public Event times_Tran_Programming_DeleteCompleted As times_Tran_Programming_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' The three times__PricingProfiles__ operations, Load_Titles, Load_Data and Update, each
        ''' complete on their own event.
        ''' </summary>
        Public Event times__PricingProfiles__Load_TitlesCompleted As times__PricingProfiles__Load_TitlesCompletedEventHandler
        
        Public Event times__PricingProfiles__Load_DataCompleted As times__PricingProfiles__Load_DataCompletedEventHandler
        
        ''' <summary>
        ''' This closes the event list. Removing an operation means deleting this event, its
        ''' callback field and every Handles or AddHandler that names it, or code naming the event
        ''' will fail to compile.
        ''' </summary>
        Public Event times__PricingProfiles__UpdateCompleted As times__PricingProfiles__UpdateCompletedEventHandler
        
    End Class
    
End Namespace
