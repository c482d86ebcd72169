' Defines a SOAP client proxy, derived from SoapHttpClientProtocol, for a service whose binding is
' named Service1Soap. For each remote operation it declares a private SendOrPostCallback field and
' a public completion event with a matching name, listed in the same order. This is the layout of
' the event-based asynchronous pattern, in which a SendOrPostCallback is the delegate that a
' SynchronizationContext posts back to the caller. The constructor reads the endpoint URL from
' application settings and, when IsLocalFileSystemWebService accepts that URL, turns on default
' credentials and records the choice in useDefaultCredentialsSetExplicitly. The class is marked
' DebuggerStepThrough, so the debugger steps over its members, and DesignerCategory("code") makes
' it open as code rather than in a designer.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia

    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.0.30319.1"), _
     System.Web.Services.WebServiceBinding(Name:="Service1Soap", [Namespace]:="http://wser.example/pulsar/actions/"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' SendOrPostCallback takes one Object state argument and is the delegate type that
        ''' SynchronizationContext.Post and AsyncOperation.PostOperationCompleted invoke. None of
        ''' these fields has an initializer, so each starts as Nothing, and invoking one while it is
        ''' Nothing throws a NullReferenceException.
        ''' </summary>
        Private Punch_Points__Pull_RangeOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' A versioned operation such as this _v2 one has its own field rather than sharing the
        ''' unversioned one. The completions of the two versions therefore travel through separate
        ''' delegates, and either can change without touching the other.
        ''' </summary>
        Private Punch_Points__Pull_Range_v2OperationCompleted As System.Threading.SendOrPostCallback

        Private Punch_Points__LoadOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The suffix spellings differ across the class: _v2 here, __v2 elsewhere, _2 and _3 on
        ''' other operations. They are part of the identifiers and must be matched exactly; only
        ''' letter case may vary.
        ''' </summary>
        Private Punch_Points__Load_v2OperationCompleted As System.Threading.SendOrPostCallback

        Private Punch_Points__Load_TotalsOperationCompleted As System.Threading.SendOrPostCallback

        Private Punch_Points__Load_Totals__By_dateOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The double underscore before v3 is part of the name, so
        ''' Punch_Points__Load_Totals__By_date_v3OperationCompleted with one underscore would be a
        ''' different, undeclared field.
        ''' </summary>
        Private Punch_Points__Load_Totals__By_date__v3OperationCompleted As System.Threading.SendOrPostCallback

        Private Punch_Points__InsertOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Ver_3 and Ver_4 are two independent fields, and neither follows the _v suffix form. A
        ''' search for "_v" will not find them when you collect every versioned operation.
        ''' </summary>
        Private Load_Personnel_SEC_Ver_3OperationCompleted As System.Threading.SendOrPostCallback

        Private Load_Personnel_SEC_Ver_4OperationCompleted As System.Threading.SendOrPostCallback

        Private Closeout__Dispatch__InsertOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' VB identifiers are case-insensitive, so this lower-case name would collide with any new
        ''' member spelled Pulsar_Account__SignupOperationCompleted in this class, and the class
        ''' would fail to compile.
        ''' </summary>
        Private pulsar_account__SignupOperationCompleted As System.Threading.SendOrPostCallback

        Private Email_SubmitOperationCompleted As System.Threading.SendOrPostCallback

        Private Logging__Mini_SaveOperationCompleted As System.Threading.SendOrPostCallback

        Private Logging__Mini_LoadOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' complaint__Fetch differs only in letter case from the Complaint prefix used by the
        ''' Send_Secure and Save_Secure fields further down. VB ignores that difference, so all
        ''' three share one prefix as far as the compiler is concerned, and a new name must not
        ''' reuse an existing one under different casing.
        ''' </summary>
        Private complaint__FetchOperationCompleted As System.Threading.SendOrPostCallback

        Private complaint__Fetch_v2OperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__Auth_AdjustmentOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Accounts__Auth_Adjustment__v2 uses a double underscore before v2, while Insert and
        ''' Delete below hang off the unversioned prefix. When adding an operation to this family,
        ''' copy the exact spelling of the nearest sibling.
        ''' </summary>
        Private Accounts__Auth_Adjustment__v2OperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__Auth_Adjustment__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__Auth_Adjustment__DeleteOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Goa_Add_New and Goa_Add_New__v2 are declared next to each other. Field order has no
        ''' effect here because no field has an initializer, so new fields may go anywhere in the
        ''' list.
        ''' </summary>
        Private Goa_Add_NewOperationCompleted As System.Threading.SendOrPostCallback

        Private Goa_Add_New__v2OperationCompleted As System.Threading.SendOrPostCallback

        Private Goa_UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Goa_Conlist_LoadOperationCompleted As System.Threading.SendOrPostCallback

        Private Goa_DeleteOperationCompleted As System.Threading.SendOrPostCallback

        Private Billing__PullCallsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Call__Search, _2, _Historical and _3 are four distinct fields. They are declared in that
        ''' order, so declaration order is not numeric order, and nothing in this class depends on
        ''' it.
        ''' </summary>
        Private Call__SearchOperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Search_2OperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Search_HistoricalOperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Search_3OperationCompleted As System.Threading.SendOrPostCallback

        Private Load__PulsarOperationCompleted As System.Threading.SendOrPostCallback

        Private Check__Pulsar_VersionOperationCompleted As System.Threading.SendOrPostCallback

        Private Pulsar__SaveOperationCompleted As System.Threading.SendOrPostCallback

        Private Pulsar__Save__FinishedOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The Deposits_Expenses fields use a single underscore inside the prefix and a double
        ''' underscore before the action. Accounts_Payable further down uses the same shape, which
        ''' sets those names apart from the Accounts__ prefix.
        ''' </summary>
        Private Deposits_Expenses__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Deposits_Expenses__LoadOperationCompleted As System.Threading.SendOrPostCallback

        Private Deposits_Expenses__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Deposits_Expenses__RemoveOperationCompleted As System.Threading.SendOrPostCallback

        Private Deposits_Expenses__Update_CommentsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' memos__Load and memos__Update are lower-case like pulsar_account__Signup. Because of
        ''' case-insensitivity, a reference typed as Memos__LoadOperationCompleted still binds to
        ''' this field.
        ''' </summary>
        Private memos__LoadOperationCompleted As System.Threading.SendOrPostCallback

        Private memos__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Sheets__DeleteOperationCompleted As System.Threading.SendOrPostCallback

        Private Sheets__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Sheets__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Sheets__LoadOperationCompleted As System.Threading.SendOrPostCallback

        Private Sheets__Load_TitlesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The Discount_Promotions family has Insert, Update, three Lookup variants and two Load
        ''' variants, each with its own callback field. Removing one variant's field leaves the
        ''' others unaffected.
        ''' </summary>
        Private Discount_Promotions__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Discount_Promotions__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Discount_Promotions__LookupOperationCompleted As System.Threading.SendOrPostCallback

        Private Discount_Promotions__Lookup_v2OperationCompleted As System.Threading.SendOrPostCallback

        Private Discount_Promotions__Lookup_v3OperationCompleted As System.Threading.SendOrPostCallback

        Private Discount_Promotions__LoadOperationCompleted As System.Threading.SendOrPostCallback

        Private Discount_Promotions__Load_AllOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' CC__Approve_v2 and CC__Decline_v2 come after the unversioned Approve and Decline rather
        ''' than beside them, so an edit to the approve operation may need to touch fields that are
        ''' not adjacent.
        ''' </summary>
        Private CC__CheckOperationCompleted As System.Threading.SendOrPostCallback

        Private CC__LoginOperationCompleted As System.Threading.SendOrPostCallback

        Private CC__ApproveOperationCompleted As System.Threading.SendOrPostCallback

        Private CC__DeclineOperationCompleted As System.Threading.SendOrPostCallback

        Private CC__Approve_v2OperationCompleted As System.Threading.SendOrPostCallback

        Private CC__Decline_v2OperationCompleted As System.Threading.SendOrPostCallback

        Private App_Tracker__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Models__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__SVP__GetHeadersOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__SVP__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Load__Access_Profiles__GetData_2 is declared before the unnumbered GetData. The _2
        ''' suffix is part of the identifier and does not imply any call order between the two.
        ''' </summary>
        Private Load__Access_Profiles__GetData_2OperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Access_Profiles__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Billable_Accounts__Delete sits apart from the Billable_Accounts Insert, Update and Load
        ''' fields below it, with the Billable_Profiles fields in between. Search by prefix to see
        ''' the whole set.
        ''' </summary>
        Private Billable_Accounts__DeleteOperationCompleted As System.Threading.SendOrPostCallback

        Private Billable_Profiles__DeleteOperationCompleted As System.Threading.SendOrPostCallback

        Private Billable_Profiles__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Billable_Profiles__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Billable_Profiles__LoadOperationCompleted As System.Threading.SendOrPostCallback

        Private Billable_Accounts__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Billable_Accounts__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Billable_Accounts__LoadOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The digits are part of the identifier Billable_Location_800__LoadOperationCompleted, so
        ''' they must be written exactly as they appear here.
        ''' </summary>
        Private Billable_Location_800__LoadOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The Change_Call__Add_Notes field is separate from Call__Add_Notes further down. The two
        ''' names share a suffix, but their prefixes differ, so a reference to one never reaches the
        ''' other.
        ''' </summary>
        Private Change_Call__Add_NotesOperationCompleted As System.Threading.SendOrPostCallback

        Private Change_Call__TUpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Change_Call__NotesOperationCompleted As System.Threading.SendOrPostCallback

        Private AddNew__Admin_Area__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Update__Admin_Area__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This name has a single underscore before the final Delete, unlike the double underscore
        ''' used before GetData in the Admin_Area fields just above it.
        ''' </summary>
        Private Delete__Admin_Area_DeleteOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The AccMgr fields split into call, report and SubItems groups, and each group has its
        ''' own callbacks, so completions of different AccMgr operations never share a delegate.
        ''' </summary>
        Private AccMgr__Pull_CallsOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__Pull_Calls__v2OperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__Save_CallOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__Report__DelOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__Report__Del_yrOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__Report__BadDebtOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__Report__OldOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__SubItems__FetchOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__SubItems__DeleteOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__SubItems__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private AccMgr__SubItems__InsertOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Accounting_Payroll has two load fields and two update fields. Update_Call__v2 uses the
        ''' double-underscore form of the version suffix.
        ''' </summary>
        Private Accounting_Payroll__Load_CallsOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounting_Payroll__Load_Calls__By_LocOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounting_Payroll__Update_CallOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounting_Payroll__Update_Call__v2OperationCompleted As System.Threading.SendOrPostCallback

        Private SubArea_AddNewOperationCompleted As System.Threading.SendOrPostCallback

        Private Dispatch_Center__LoadOperationCompleted As System.Threading.SendOrPostCallback

        Private Dispatch_Center__Update_DLocsOperationCompleted As System.Threading.SendOrPostCallback

        Private Dispatch_Center__Update_SettingsOperationCompleted As System.Threading.SendOrPostCallback

        Private Report_InfoOperationCompleted As System.Threading.SendOrPostCallback

        Private Report_ThisOperationCompleted As System.Threading.SendOrPostCallback

        Private Send_AlertOperationCompleted As System.Threading.SendOrPostCallback

        Private Report_IssueOperationCompleted As System.Threading.SendOrPostCallback

        Private DB__GetDateOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Changes__GetNew and Changes__GetNew_New are distinct identifiers. The repeated word New
        ''' is part of the second name, not a modifier of the first.
        ''' </summary>
        Private Changes__Check_NewOperationCompleted As System.Threading.SendOrPostCallback

        Private Changes__GetNewOperationCompleted As System.Threading.SendOrPostCallback

        Private Changes__GetNew_NewOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The Login__Secure, Login_Code and Login_CodeONLY fields differ in underscores and letter
        ''' case. Because case is ignored, Login_CodeOnlyOperationCompleted would refer to the third
        ''' one.
        ''' </summary>
        Private Login__SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Login_CodeOperationCompleted As System.Threading.SendOrPostCallback

        Private Login_CodeONLYOperationCompleted As System.Threading.SendOrPostCallback

        Private remote_checker__New_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Add_New_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Add_New_Secure__FloatOperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Add_NewOperationCompleted As System.Threading.SendOrPostCallback

        Private CallQuote__Add_NewOperationCompleted As System.Threading.SendOrPostCallback

        Private CallQuote__Add_New__FloaterOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cal__Add_IntoDB differs from Call__Add_IntoDB below by one letter, and Cal__Add_IntoDBb
        ''' adds a trailing b. These are three separate fields, and renaming any one to match
        ''' another would declare a duplicate member.
        ''' </summary>
        Private Cal__Add_IntoDBOperationCompleted As System.Threading.SendOrPostCallback

        Private Cal__Add_IntoDBbOperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Add_IntoDBOperationCompleted As System.Threading.SendOrPostCallback

        Private Call__Add_NotesOperationCompleted As System.Threading.SendOrPostCallback

        Private Complaint__Send_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Complaint__Save_SecureOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Fax__Pull_Faxes_2__SQL puts its number before the __SQL part, unlike names that end in
        ''' the number. Lookups by suffix will miss it.
        ''' </summary>
        Private Fax__Save_FaxOperationCompleted As System.Threading.SendOrPostCallback

        Private Fax__Pull_Faxes_SQLOperationCompleted As System.Threading.SendOrPostCallback

        Private Fax__Pull_Faxes_2__SQLOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Fetch_CallOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Several operations appear both with and without _Secure, such as Live_Calls, Locations,
        ''' Personnel and Accounts. Each form has its own field, so the two are tracked
        ''' independently.
        ''' </summary>
        Private Load__Live_Calls__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Live_Calls__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Closed_Calls__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__MapOperationCompleted As System.Threading.SendOrPostCallback

        Private Save__MapOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Location_ListOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Locations__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Locations__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Location__Update__Mapped_ZonesOperationCompleted As System.Threading.SendOrPostCallback

        Private Location__Load__Mapped_ZonesOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Accounts__DisabledOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__ServicesOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Live_BB__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Sub_Areas__GetHeadersOperationCompleted As System.Threading.SendOrPostCallback

        Private Sub_Areas__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Stored__PersonnelOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Load__Personnel__GetHeaders has _Secure and _New forms but no plain form in this list,
        ''' while Personnel__GetData has _Secure and plain forms under a different prefix without
        ''' Load__.
        ''' </summary>
        Private Load__Personnel__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Personnel__GetHeaders_NewOperationCompleted As System.Threading.SendOrPostCallback

        Private Personnel__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Personnel__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__GetHeadersOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts__GetData_v2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The Accounts_Payable prefix, with one underscore, is unrelated to the Accounts__ prefix,
        ''' with two, so the GetData fields of the two families do not collide.
        ''' </summary>
        Private Accounts_Payable__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts_Payable__InsertOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts_Payable__UpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private Accounts_Payable__DeleteOperationCompleted As System.Threading.SendOrPostCallback

        Private Load__Makes__GetDataOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Although it sits among the operation callbacks, this Boolean has no matching event. Its
        ''' value is set only by the constructor's branch on the endpoint URL, and nothing in this
        ''' class changes it afterwards.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' An event declared As a delegate type requires every handler to match that delegate's
        ''' signature. VB also creates a hidden backing field named
        ''' Punch_Points__Pull_RangeCompletedEvent, so no other member of this class may use that
        ''' name.
        ''' </summary>
        Public Event Punch_Points__Pull_RangeCompleted As Punch_Points__Pull_RangeCompletedEventHandler

        ''' <summary>
        ''' Handlers attach with AddHandler, or through a WithEvents variable of type Service1 plus
        ''' a Handles clause. A handler receives completions only from the instance it was attached
        ''' to.
        ''' </summary>
        Public Event Punch_Points__Pull_Range_v2Completed As Punch_Points__Pull_Range_v2CompletedEventHandler

        ''' <summary>
        ''' When several handlers are attached, the multicast delegate calls them in the order they
        ''' were added. An exception thrown by one handler stops the later ones from running.
        ''' </summary>
        Public Event Punch_Points__LoadCompleted As Punch_Points__LoadCompletedEventHandler

        ''' <summary>
        ''' In VB, RaiseEvent on an event with no attached handlers does nothing, so a caller may
        ''' skip subscribing to completions it does not need.
        ''' </summary>
        Public Event Punch_Points__Load_v2Completed As Punch_Points__Load_v2CompletedEventHandler

        Public Event Punch_Points__Load_TotalsCompleted As Punch_Points__Load_TotalsCompletedEventHandler

        Public Event Punch_Points__Load_Totals__By_dateCompleted As Punch_Points__Load_Totals__By_dateCompletedEventHandler

        Public Event Punch_Points__Load_Totals__By_date__v3Completed As Punch_Points__Load_Totals__By_date__v3CompletedEventHandler

        Public Event Punch_Points__InsertCompleted As Punch_Points__InsertCompletedEventHandler

        ''' <summary>
        ''' An attached handler keeps its target object reachable for as long as this Service1
        ''' instance lives. Detach it with RemoveHandler when a subscriber that is shorter-lived
        ''' than the proxy is finished.
        ''' </summary>
        Public Event Load_Personnel_SEC_Ver_3Completed As Load_Personnel_SEC_Ver_3CompletedEventHandler

        Public Event Load_Personnel_SEC_Ver_4Completed As Load_Personnel_SEC_Ver_4CompletedEventHandler

        Public Event Closeout__Dispatch__InsertCompleted As Closeout__Dispatch__InsertCompletedEventHandler

        ''' <summary>
        ''' A Handles clause written as Pulsar_Account__SignupCompleted still binds to this event
        ''' because VB ignores letter case in member names.
        ''' </summary>
        Public Event pulsar_account__SignupCompleted As pulsar_account__SignupCompletedEventHandler

        Public Event Email_SubmitCompleted As Email_SubmitCompletedEventHandler

        Public Event Logging__Mini_SaveCompleted As Logging__Mini_SaveCompletedEventHandler

        Public Event Logging__Mini_LoadCompleted As Logging__Mini_LoadCompletedEventHandler

        ''' <summary>
        ''' complaint__FetchCompleted and complaint__Fetch_v2Completed are separate events, so a
        ''' handler for one version will not see completions of the other.
        ''' </summary>
        Public Event complaint__FetchCompleted As complaint__FetchCompletedEventHandler

        Public Event complaint__Fetch_v2Completed As complaint__Fetch_v2CompletedEventHandler

        Public Event Accounts__Auth_AdjustmentCompleted As Accounts__Auth_AdjustmentCompletedEventHandler

        Public Event Accounts__Auth_Adjustment__v2Completed As Accounts__Auth_Adjustment__v2CompletedEventHandler

        Public Event Accounts__Auth_Adjustment__InsertCompleted As Accounts__Auth_Adjustment__InsertCompletedEventHandler

        Public Event Accounts__Auth_Adjustment__DeleteCompleted As Accounts__Auth_Adjustment__DeleteCompletedEventHandler

        Public Event Goa_Add_NewCompleted As Goa_Add_NewCompletedEventHandler

        ''' <summary>
        ''' The hidden backing field for this event is Goa_Add_New__v2CompletedEvent. Together with
        ''' Goa_Add_NewCompletedEvent, that is two names this class must not reuse.
        ''' </summary>
        Public Event Goa_Add_New__v2Completed As Goa_Add_New__v2CompletedEventHandler

        Public Event Goa_UpdateCompleted As Goa_UpdateCompletedEventHandler

        Public Event Goa_Conlist_LoadCompleted As Goa_Conlist_LoadCompletedEventHandler

        Public Event Goa_DeleteCompleted As Goa_DeleteCompletedEventHandler

        Public Event Billing__PullCallsCompleted As Billing__PullCallsCompletedEventHandler

        Public Event Call__SearchCompleted As Call__SearchCompletedEventHandler

        Public Event Call__Search_2Completed As Call__Search_2CompletedEventHandler

        Public Event Call__Search_HistoricalCompleted As Call__Search_HistoricalCompletedEventHandler

        Public Event Call__Search_3Completed As Call__Search_3CompletedEventHandler

        Public Event Load__PulsarCompleted As Load__PulsarCompletedEventHandler

        Public Event Check__Pulsar_VersionCompleted As Check__Pulsar_VersionCompletedEventHandler

        Public Event Pulsar__SaveCompleted As Pulsar__SaveCompletedEventHandler

        Public Event Pulsar__Save__FinishedCompleted As Pulsar__Save__FinishedCompletedEventHandler

        Public Event Deposits_Expenses__InsertCompleted As Deposits_Expenses__InsertCompletedEventHandler

        Public Event Deposits_Expenses__LoadCompleted As Deposits_Expenses__LoadCompletedEventHandler

        Public Event Deposits_Expenses__UpdateCompleted As Deposits_Expenses__UpdateCompletedEventHandler

        Public Event Deposits_Expenses__RemoveCompleted As Deposits_Expenses__RemoveCompletedEventHandler

        Public Event Deposits_Expenses__Update_CommentsCompleted As Deposits_Expenses__Update_CommentsCompletedEventHandler

        Public Event memos__LoadCompleted As memos__LoadCompletedEventHandler

        Public Event memos__UpdateCompleted As memos__UpdateCompletedEventHandler

        Public Event Sheets__DeleteCompleted As Sheets__DeleteCompletedEventHandler

        Public Event Sheets__InsertCompleted As Sheets__InsertCompletedEventHandler

        Public Event Sheets__UpdateCompleted As Sheets__UpdateCompletedEventHandler

        Public Event Sheets__LoadCompleted As Sheets__LoadCompletedEventHandler

        Public Event Sheets__Load_TitlesCompleted As Sheets__Load_TitlesCompletedEventHandler

        Public Event Discount_Promotions__InsertCompleted As Discount_Promotions__InsertCompletedEventHandler

        Public Event Discount_Promotions__UpdateCompleted As Discount_Promotions__UpdateCompletedEventHandler

        ''' <summary>
        ''' Discount_Promotions__LookupCompleted, _Lookup_v2Completed and _Lookup_v3Completed each
        ''' need their own subscription. Subscribing to one does not include the others.
        ''' </summary>
        Public Event Discount_Promotions__LookupCompleted As Discount_Promotions__LookupCompletedEventHandler

        Public Event Discount_Promotions__Lookup_v2Completed As Discount_Promotions__Lookup_v2CompletedEventHandler

        Public Event Discount_Promotions__Lookup_v3Completed As Discount_Promotions__Lookup_v3CompletedEventHandler

        Public Event Discount_Promotions__LoadCompleted As Discount_Promotions__LoadCompletedEventHandler

        Public Event Discount_Promotions__Load_AllCompleted As Discount_Promotions__Load_AllCompletedEventHandler

        Public Event CC__CheckCompleted As CC__CheckCompletedEventHandler

        Public Event CC__LoginCompleted As CC__LoginCompletedEventHandler

        ''' <summary>
        ''' CC__ApproveCompleted and CC__Approve_v2Completed are separate events, so moving callers
        ''' between the two versions means moving their handlers too.
        ''' </summary>
        Public Event CC__ApproveCompleted As CC__ApproveCompletedEventHandler

        Public Event CC__DeclineCompleted As CC__DeclineCompletedEventHandler

        Public Event CC__Approve_v2Completed As CC__Approve_v2CompletedEventHandler

        Public Event CC__Decline_v2Completed As CC__Decline_v2CompletedEventHandler

        Public Event App_Tracker__InsertCompleted As App_Tracker__InsertCompletedEventHandler

        Public Event Load__Models__GetDataCompleted As Load__Models__GetDataCompletedEventHandler

        Public Event Load__SVP__GetHeadersCompleted As Load__SVP__GetHeadersCompletedEventHandler

        Public Event Load__SVP__GetDataCompleted As Load__SVP__GetDataCompletedEventHandler

        Public Event Load__Access_Profiles__GetData_2Completed As Load__Access_Profiles__GetData_2CompletedEventHandler

        Public Event Load__Access_Profiles__GetDataCompleted As Load__Access_Profiles__GetDataCompletedEventHandler

        ''' <summary>
        ''' A handler written for one Billable event cannot be attached to another Billable event
        ''' unless both delegate types share the same signature, because each event names its own
        ''' delegate type.
        ''' </summary>
        Public Event Billable_Accounts__DeleteCompleted As Billable_Accounts__DeleteCompletedEventHandler

        Public Event Billable_Profiles__DeleteCompleted As Billable_Profiles__DeleteCompletedEventHandler

        Public Event Billable_Profiles__InsertCompleted As Billable_Profiles__InsertCompletedEventHandler

        Public Event Billable_Profiles__UpdateCompleted As Billable_Profiles__UpdateCompletedEventHandler

        Public Event Billable_Profiles__LoadCompleted As Billable_Profiles__LoadCompletedEventHandler

        Public Event Billable_Accounts__InsertCompleted As Billable_Accounts__InsertCompletedEventHandler

        Public Event Billable_Accounts__UpdateCompleted As Billable_Accounts__UpdateCompletedEventHandler

        Public Event Billable_Accounts__LoadCompleted As Billable_Accounts__LoadCompletedEventHandler

        Public Event Billable_Location_800__LoadCompleted As Billable_Location_800__LoadCompletedEventHandler

        Public Event Change_Call__Add_NotesCompleted As Change_Call__Add_NotesCompletedEventHandler

        Public Event Change_Call__TUpdateCompleted As Change_Call__TUpdateCompletedEventHandler

        Public Event Change_Call__NotesCompleted As Change_Call__NotesCompletedEventHandler

        Public Event AddNew__Admin_Area__GetDataCompleted As AddNew__Admin_Area__GetDataCompletedEventHandler

        Public Event Update__Admin_Area__GetDataCompleted As Update__Admin_Area__GetDataCompletedEventHandler

        Public Event Delete__Admin_Area_DeleteCompleted As Delete__Admin_Area_DeleteCompletedEventHandler

        Public Event AccMgr__Pull_CallsCompleted As AccMgr__Pull_CallsCompletedEventHandler

        Public Event AccMgr__Pull_Calls__v2Completed As AccMgr__Pull_Calls__v2CompletedEventHandler

        Public Event AccMgr__Save_CallCompleted As AccMgr__Save_CallCompletedEventHandler

        ''' <summary>
        ''' AccMgr__Report__DelCompleted and AccMgr__Report__Del_yrCompleted differ only by the _yr
        ''' suffix. Check that a Handles clause names the intended one.
        ''' </summary>
        Public Event AccMgr__Report__DelCompleted As AccMgr__Report__DelCompletedEventHandler

        Public Event AccMgr__Report__Del_yrCompleted As AccMgr__Report__Del_yrCompletedEventHandler

        Public Event AccMgr__Report__BadDebtCompleted As AccMgr__Report__BadDebtCompletedEventHandler

        Public Event AccMgr__Report__OldCompleted As AccMgr__Report__OldCompletedEventHandler

        Public Event AccMgr__SubItems__FetchCompleted As AccMgr__SubItems__FetchCompletedEventHandler

        Public Event AccMgr__SubItems__DeleteCompleted As AccMgr__SubItems__DeleteCompletedEventHandler

        Public Event AccMgr__SubItems__UpdateCompleted As AccMgr__SubItems__UpdateCompletedEventHandler

        Public Event AccMgr__SubItems__InsertCompleted As AccMgr__SubItems__InsertCompletedEventHandler

        Public Event Accounting_Payroll__Load_CallsCompleted As Accounting_Payroll__Load_CallsCompletedEventHandler

        Public Event Accounting_Payroll__Load_Calls__By_LocCompleted As Accounting_Payroll__Load_Calls__By_LocCompletedEventHandler

        Public Event Accounting_Payroll__Update_CallCompleted As Accounting_Payroll__Update_CallCompletedEventHandler

        Public Event Accounting_Payroll__Update_Call__v2Completed As Accounting_Payroll__Update_Call__v2CompletedEventHandler

        Public Event SubArea_AddNewCompleted As SubArea_AddNewCompletedEventHandler

        Public Event Dispatch_Center__LoadCompleted As Dispatch_Center__LoadCompletedEventHandler

        Public Event Dispatch_Center__Update_DLocsCompleted As Dispatch_Center__Update_DLocsCompletedEventHandler

        Public Event Dispatch_Center__Update_SettingsCompleted As Dispatch_Center__Update_SettingsCompletedEventHandler

        Public Event Report_InfoCompleted As Report_InfoCompletedEventHandler

        Public Event Report_ThisCompleted As Report_ThisCompletedEventHandler

        Public Event Send_AlertCompleted As Send_AlertCompletedEventHandler

        Public Event Report_IssueCompleted As Report_IssueCompletedEventHandler

        ''' <summary>
        ''' DB__GetDateCompleted follows the same pattern as every other event here. Its handler
        ''' receives whatever the matching delegate type carries, and nothing in this class converts
        ''' it.
        ''' </summary>
        Public Event DB__GetDateCompleted As DB__GetDateCompletedEventHandler

        Public Event Changes__Check_NewCompleted As Changes__Check_NewCompletedEventHandler

        Public Event Changes__GetNewCompleted As Changes__GetNewCompletedEventHandler

        ''' <summary>
        ''' A handler that must react to both Changes__GetNew and Changes__GetNew_New has to
        ''' subscribe to both events.
        ''' </summary>
        Public Event Changes__GetNew_NewCompleted As Changes__GetNew_NewCompletedEventHandler

        Public Event Login__SecureCompleted As Login__SecureCompletedEventHandler

        Public Event Login_CodeCompleted As Login_CodeCompletedEventHandler

        Public Event Login_CodeONLYCompleted As Login_CodeONLYCompletedEventHandler

        Public Event remote_checker__New_SecureCompleted As remote_checker__New_SecureCompletedEventHandler

        Public Event Call__Add_New_SecureCompleted As Call__Add_New_SecureCompletedEventHandler

        Public Event Call__Add_New_Secure__FloatCompleted As Call__Add_New_Secure__FloatCompletedEventHandler

        Public Event Call__Add_NewCompleted As Call__Add_NewCompletedEventHandler

        Public Event CallQuote__Add_NewCompleted As CallQuote__Add_NewCompletedEventHandler

        Public Event CallQuote__Add_New__FloaterCompleted As CallQuote__Add_New__FloaterCompletedEventHandler

        ''' <summary>
        ''' A Handles clause naming Call__Add_IntoDBCompleted will not receive
        ''' Cal__Add_IntoDBCompleted or Cal__Add_IntoDBbCompleted. The one-letter differences make
        ''' them three separate events.
        ''' </summary>
        Public Event Cal__Add_IntoDBCompleted As Cal__Add_IntoDBCompletedEventHandler

        Public Event Cal__Add_IntoDBbCompleted As Cal__Add_IntoDBbCompletedEventHandler

        Public Event Call__Add_IntoDBCompleted As Call__Add_IntoDBCompletedEventHandler

        Public Event Call__Add_NotesCompleted As Call__Add_NotesCompletedEventHandler

        Public Event Complaint__Send_SecureCompleted As Complaint__Send_SecureCompletedEventHandler

        Public Event Complaint__Save_SecureCompleted As Complaint__Save_SecureCompletedEventHandler

        Public Event Fax__Save_FaxCompleted As Fax__Save_FaxCompletedEventHandler

        Public Event Fax__Pull_Faxes_SQLCompleted As Fax__Pull_Faxes_SQLCompletedEventHandler

        ''' <summary>
        ''' The backing field of Fax__Pull_Faxes_2__SQLCompleted is
        ''' Fax__Pull_Faxes_2__SQLCompletedEvent, which keeps the number in the same place as the
        ''' event name.
        ''' </summary>
        Public Event Fax__Pull_Faxes_2__SQLCompleted As Fax__Pull_Faxes_2__SQLCompletedEventHandler

        Public Event Load__Fetch_CallCompleted As Load__Fetch_CallCompletedEventHandler

        Public Event Load__Live_Calls__GetData_SecureCompleted As Load__Live_Calls__GetData_SecureCompletedEventHandler

        Public Event Load__Live_Calls__GetDataCompleted As Load__Live_Calls__GetDataCompletedEventHandler

        ''' <summary>
        ''' Load__Closed_Calls__GetData_SecureCompleted has no non-secure partner in this list,
        ''' unlike Load__Live_Calls__GetData, which has both forms.
        ''' </summary>
        Public Event Load__Closed_Calls__GetData_SecureCompleted As Load__Closed_Calls__GetData_SecureCompletedEventHandler

        Public Event Load__MapCompleted As Load__MapCompletedEventHandler

        Public Event Save__MapCompleted As Save__MapCompletedEventHandler

        Public Event Load__Location_ListCompleted As Load__Location_ListCompletedEventHandler

        Public Event Load__Locations__GetData_SecureCompleted As Load__Locations__GetData_SecureCompletedEventHandler

        Public Event Load__Locations__GetDataCompleted As Load__Locations__GetDataCompletedEventHandler

        Public Event Location__Update__Mapped_ZonesCompleted As Location__Update__Mapped_ZonesCompletedEventHandler

        Public Event Location__Load__Mapped_ZonesCompleted As Location__Load__Mapped_ZonesCompletedEventHandler

        Public Event Load__Accounts__DisabledCompleted As Load__Accounts__DisabledCompletedEventHandler

        Public Event Load__ServicesCompleted As Load__ServicesCompletedEventHandler

        Public Event Load__Live_BB__GetDataCompleted As Load__Live_BB__GetDataCompletedEventHandler

        Public Event Sub_Areas__GetHeadersCompleted As Sub_Areas__GetHeadersCompletedEventHandler

        Public Event Sub_Areas__GetDataCompleted As Sub_Areas__GetDataCompletedEventHandler

        Public Event Load__Stored__PersonnelCompleted As Load__Stored__PersonnelCompletedEventHandler

        Public Event Load__Personnel__GetHeaders_SecureCompleted As Load__Personnel__GetHeaders_SecureCompletedEventHandler

        Public Event Load__Personnel__GetHeaders_NewCompleted As Load__Personnel__GetHeaders_NewCompletedEventHandler

        ''' <summary>
        ''' Personnel__GetData_SecureCompleted and Personnel__GetDataCompleted are raised
        ''' independently, so a screen that may use either form needs handlers on both.
        ''' </summary>
        Public Event Personnel__GetData_SecureCompleted As Personnel__GetData_SecureCompletedEventHandler

        Public Event Personnel__GetDataCompleted As Personnel__GetDataCompletedEventHandler

        Public Event Accounts__GetHeaders_SecureCompleted As Accounts__GetHeaders_SecureCompletedEventHandler

        Public Event Accounts__GetHeadersCompleted As Accounts__GetHeadersCompletedEventHandler

        Public Event Accounts__GetData_SecureCompleted As Accounts__GetData_SecureCompletedEventHandler

        Public Event Accounts__GetDataCompleted As Accounts__GetDataCompletedEventHandler

        ''' <summary>
        ''' Accounts__GetDataCompleted and Accounts__GetData_v2Completed are distinct events, and
        ''' the secure form is a third one.
        ''' </summary>
        Public Event Accounts__GetData_v2Completed As Accounts__GetData_v2CompletedEventHandler

        Public Event Accounts_Payable__GetDataCompleted As Accounts_Payable__GetDataCompletedEventHandler

        Public Event Accounts_Payable__InsertCompleted As Accounts_Payable__InsertCompletedEventHandler

        Public Event Accounts_Payable__UpdateCompleted As Accounts_Payable__UpdateCompletedEventHandler

        Public Event Accounts_Payable__DeleteCompleted As Accounts_Payable__DeleteCompletedEventHandler

        ''' <summary>
        ''' This is the last event and pairs with the last callback field,
        ''' Load__Makes__GetDataOperationCompleted. A new operation added here should get a field at
        ''' the end of the field list as well, to keep both lists aligned.
        ''' </summary>
        Public Event Load__Makes__GetDataCompleted As Load__Makes__GetDataCompletedEventHandler

        ''' <summary>
        ''' The constructor runs once per instance and fixes the endpoint and credential choice at
        ''' that point. Later changes to the settings have no effect on an existing instance unless
        ''' Url is assigned directly.
        ''' </summary>
        Public Sub New()
            ' MyBase.New must be the first statement in a VB constructor, so the inherited Url and
            ' UseDefaultCredentials properties already hold their base-initialized values before
            ' they are assigned below.
            MyBase.New
            ' The endpoint string is read from the Pulsar_Call_Screen_com_alsaVan_Service1
            ' application setting. This assignment must come before the check on the next line,
            ' because that check tests Me.Url.
            Me.Url = My.MySettings.Default.Pulsar_Call_Screen_com_alsaVan_Service1
            ' Any URL that IsLocalFileSystemWebService accepts takes the first branch and leaves
            ' UseDefaultCredentials True with the flag False. Every other URL takes the Else
            ' branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                ' Setting UseDefaultCredentials to True makes the proxy send the credentials of
                ' the current security context with its requests.
                Me.UseDefaultCredentials = True
                ' The flag records which branch ran: False after default credentials were switched
                ' on here, True when they were left as the base class set them.
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                ' On this branch UseDefaultCredentials is not assigned, so it keeps the value from
                ' the base constructor, and only the flag is written.
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub
    End Class
End Namespace
