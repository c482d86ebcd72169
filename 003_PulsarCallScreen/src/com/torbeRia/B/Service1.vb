' Sets up a SOAP-over-HTTP client for one web service binding. The constructor points the
' inherited SoapHttpClientProtocol at an endpoint read from application settings, and it decides
' whether requests carry the default credentials of the running process. For each remote operation
' the class holds a private SendOrPostCallback field and a public Completed event with the same
' name stem. The 157 fields and 157 events come in the same order and pair one to one by name. The
' attributes on the class fix the SOAP binding name and XML namespace, make the debugger step over
' this code, and keep the designer in code view. Option Strict Off allows late binding and
' implicit narrowing conversions, while Option Explicit On still requires every variable to be
' declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://wser.telsania.com/pulsar/actions/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each ...OperationCompleted field holds a delegate that takes a single Object argument.
        ''' That is the signature SynchronizationContext.Post and
        ''' AsyncOperation.PostOperationCompleted accept, which is how a completion can be moved
        ''' back onto the caller's thread. The field is a Private reference field, so it starts as
        ''' Nothing and only code inside this class can assign it. Its name is the operation name
        ''' plus OperationCompleted, and its event is the operation name plus Completed. In the code
        ''' shown, that spelling is the only link between a callback and its event.
        ''' </summary>
        Private Punch_Points__Pull_RangeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A _v2 suffix makes this a separate operation with its own callback and event. A handler
        ''' attached to Punch_Points__Pull_RangeCompleted does not run when
        ''' Punch_Points__Pull_Range_v2Completed is raised, so a caller moving to the newer
        ''' operation has to move its subscription too.
        ''' </summary>
        Private Punch_Points__Pull_Range_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Punch_Points__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Punch_Points__Load_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load, Load_v2, Load_Totals and the two By_date variants are five different members. Each
        ''' has its own callback slot, and none of them shares state with the others in this class.
        ''' </summary>
        Private Punch_Points__Load_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Punch_Points__Load_Totals__By_dateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The __v3 here belongs only to the By_date totals operation. It pairs with
        ''' Punch_Points__Load_Totals__By_date__v3Completed and not with any other Punch_Points
        ''' event.
        ''' </summary>
        Private Punch_Points__Load_Totals__By_date__v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Punch_Points__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Ver_3 and Ver_4 differ only in the final digit. Pairing depends on the exact spelling,
        ''' so a one-character typo in either the field or the event name leaves the two unmatched
        ''' without any compiler error.
        ''' </summary>
        Private Load_Personnel_SEC_Ver_3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Load_Personnel_SEC_Ver_4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Closeout__Dispatch__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic identifiers are case-insensitive. The lower-case start of this name
        ''' therefore does not set it apart from a field spelled
        ''' Pulsar_Account__SignupOperationCompleted, and declaring both would be a
        ''' duplicate-declaration error.
        ''' </summary>
        Private pulsar_account__SignupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Email_SubmitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Logging__Mini_SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Logging__Mini_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' complaint__Fetch begins in lower case, while Complaint__Send_Secure and
        ''' Complaint__Save_Secure further down begin in upper case. Because case is ignored, the
        ''' names still differ only by their words after the double underscore, and each one stays a
        ''' distinct field.
        ''' </summary>
        Private complaint__FetchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private complaint__Fetch_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four Accounts__Auth_Adjustment fields cover separate operations: the plain one,
        ''' __v2, __Insert and __Delete. A double underscore is an ordinary part of a Visual Basic
        ''' identifier, so it must be copied exactly when the matching event is written.
        ''' </summary>
        Private Accounts__Auth_AdjustmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__Auth_Adjustment__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__Auth_Adjustment__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__Auth_Adjustment__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Goa_Add_New and Goa_Add_New__v2 are distinct operations, as are Update, Conlist_Load and
        ''' Delete. Five callback slots mean five independent completion paths.
        ''' </summary>
        Private Goa_Add_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Goa_Add_New__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Goa_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Goa_Conlist_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Goa_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billing__PullCallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Call__Search, Call__Search_2, Call__Search_Historical and Call__Search_3 are four
        ''' separate members. Their declaration order here does not match the numbering in their
        ''' names, and only the name decides which event a callback goes with.
        ''' </summary>
        Private Call__SearchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call__Search_2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call__Search_HistoricalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call__Search_3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The fields are instance members, not Shared. Every proxy object therefore carries its
        ''' own full set of callback slots, and a completion on one instance cannot reach callbacks
        ''' or events of another.
        ''' </summary>
        Private Load__PulsarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Check__Pulsar_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Pulsar__SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Pulsar__Save__FinishedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Deposits_Expenses__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Deposits_Expenses__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Deposits_Expenses__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Deposits_Expenses__RemoveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Deposits_Expenses__Update_CommentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private memos__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private memos__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Sheets__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Sheets__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Sheets__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Sheets__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Sheets__Load_TitlesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Discount_Promotions__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Discount_Promotions__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Discount_Promotions__LookupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Discount_Promotions__Lookup_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Discount_Promotions__Lookup_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Discount_Promotions__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Discount_Promotions__Load_AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The CC__ group has six members. Approve and Decline each have a plain form and a _v2
        ''' form, and each form has its own slot.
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
        ''' Load__Access_Profiles__GetData_2 is declared before the plain GetData field of the same
        ''' stem. Order has no effect on pairing, which follows the names alone.
        ''' </summary>
        Private Load__Access_Profiles__GetData_2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Load__Access_Profiles__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Accounts__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Profiles__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Profiles__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Profiles__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Profiles__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Accounts__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Accounts__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Billable_Accounts__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The 800 in this field's name is simply part of the identifier. Like every other field,
        ''' it is matched to its event by identical spelling.
        ''' </summary>
        Private Billable_Location_800__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Change_Call__Add_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Change_Call__TUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Change_Call__NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddNew__Admin_Area__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Update__Admin_Area__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name uses a single underscore before Delete, while AddNew__Admin_Area__GetData and
        ''' Update__Admin_Area__GetData use double underscores. The matching event,
        ''' Delete__Admin_Area_DeleteCompleted, keeps the same single underscore.
        ''' </summary>
        Private Delete__Admin_Area_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        Private Accounting_Payroll__Load_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounting_Payroll__Load_Calls__By_LocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounting_Payroll__Update_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounting_Payroll__Update_Call__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SubArea_AddNew has no underscore between Sub and Area, whereas Sub_Areas__GetHeaders and
        ''' Sub_Areas__GetData further down do. They are separate identifiers, and a search for one
        ''' spelling will not find the other.
        ''' </summary>
        Private SubArea_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Dispatch_Center__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Dispatch_Center__Update_DLocsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Dispatch_Center__Update_SettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_ThisOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Send_AlertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Report_IssueOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DB__GetDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Changes__Check_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Changes__GetNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Changes__GetNew_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three login-related members are separate operations with separate slots:
        ''' Login__Secure, Login_Code and Login_CodeONLY. Login_Code and Login_CodeONLY share a
        ''' prefix, so a text search for Login_Code matches both names.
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
        ''' Cal__Add_IntoDB, with no second l, and Call__Add_IntoDB two fields below are different
        ''' identifiers. Each is paired with its own event of the same spelling, and they must not
        ''' be merged when either is renamed.
        ''' </summary>
        Private Cal__Add_IntoDBOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name is Cal__Add_IntoDB with an extra trailing b. It gives a third, independent
        ''' slot next to the other two IntoDB members.
        ''' </summary>
        Private Cal__Add_IntoDBbOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call__Add_IntoDBOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Call__Add_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Complaint__Send_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Complaint__Save_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Fax__Save_FaxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Fax__Pull_Faxes_SQLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Fax__Pull_Faxes_2__SQLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Load__Fetch_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Fields ending in _Secure sit beside fields with the same stem but no suffix, for example
        ''' Load__Live_Calls__GetData_Secure and Load__Live_Calls__GetData. Each is a separate
        ''' operation, and subscribing to one does not cover the other.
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
        
        Private Load__Personnel__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Personnel__GetHeaders_New is distinct from Load__Personnel__GetHeaders_Secure. It
        ''' also differs from Changes__GetNew_New, which uses a similar suffix in another group.
        ''' </summary>
        Private Load__Personnel__GetHeaders_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Personnel__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Personnel__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__GetHeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__GetData_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts_Payable__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts_Payable__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts_Payable__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts_Payable__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last of the 157 callback fields. Its event, Load__Makes__GetDataCompleted,
        ''' is likewise the last event declared, which keeps the two lists in the same order from
        ''' start to end.
        ''' </summary>
        Private Load__Makes__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records who chose the credential setting. The value is False only when the constructor
        ''' itself switched UseDefaultCredentials on, and True in the other branch, where the
        ''' inherited credential settings are left as they were. The constructor is the only code
        ''' shown that writes this flag.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Prepares a proxy that can be used without further setup. It reads the endpoint, then
        ''' picks the credential mode based on that endpoint, so the Url must be assigned before the
        ''' check that depends on it.
        ''' </summary>
        Public Sub New()
            ' Visual Basic requires the base constructor call to be the first statement. That lets
            ' the inherited SoapHttpClientProtocol set up its own properties before Url and
            ' UseDefaultCredentials are overwritten below.
            MyBase.New
            ' Each new proxy takes its endpoint from the application's strongly typed settings.
            ' Changing that setting in configuration redirects later instances without changing
            ' this code. An instance that already exists keeps the string it was given here unless
            ' a caller assigns Url again.
            Me.Url = My.MySettings.Default.Pulsar_Call_Screen_com_torbeRia_B_Service1
            ' The first branch runs only when IsLocalFileSystemWebService returns True for the URL
            ' just assigned. Writing = true gives the same result as testing the Boolean directly.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting UseDefaultCredentials to True makes the inherited WebClientProtocol send
                ' the credentials of the account the process runs under. No user name or password
                ' has to be supplied in code for this branch.
                Me.UseDefaultCredentials = true
                ' The flag is False here because the constructor, not the caller, made the
                ' credential choice. The flag therefore records whether the current setting came
                ' from this constructor.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other URL, UseDefaultCredentials keeps its inherited value and the flag
                ' is set to True.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Each Public Event makes Visual Basic declare a hidden multicast delegate field of the
        ''' named handler type. Raising an event with no subscribers does nothing. Handlers run in
        ''' the order they were attached, a handler added twice runs twice, and an exception thrown
        ''' by a handler propagates to the code that raised the event.
        ''' </summary>
        Public Event Punch_Points__Pull_RangeCompleted As Punch_Points__Pull_RangeCompletedEventHandler
        
        ''' <summary>
        ''' Handlers are attached with AddHandler or through a WithEvents variable and Handles. Each
        ''' event uses its own ...CompletedEventHandler type, so a handler must match that
        ''' delegate's signature and not the signature of a similarly named operation such as the
        ''' plain Pull_Range event above.
        ''' </summary>
        Public Event Punch_Points__Pull_Range_v2Completed As Punch_Points__Pull_Range_v2CompletedEventHandler
        
        Public Event Punch_Points__LoadCompleted As Punch_Points__LoadCompletedEventHandler
        
        Public Event Punch_Points__Load_v2Completed As Punch_Points__Load_v2CompletedEventHandler
        
        ''' <summary>
        ''' The totals events are three separate events, with separate invocation lists for
        ''' Load_Totals, Load_Totals__By_date and Load_Totals__By_date__v3. Code interested in all
        ''' three must subscribe to each one.
        ''' </summary>
        Public Event Punch_Points__Load_TotalsCompleted As Punch_Points__Load_TotalsCompletedEventHandler
        
        Public Event Punch_Points__Load_Totals__By_dateCompleted As Punch_Points__Load_Totals__By_dateCompletedEventHandler
        
        Public Event Punch_Points__Load_Totals__By_date__v3Completed As Punch_Points__Load_Totals__By_date__v3CompletedEventHandler
        
        Public Event Punch_Points__InsertCompleted As Punch_Points__InsertCompletedEventHandler
        
        Public Event Load_Personnel_SEC_Ver_3Completed As Load_Personnel_SEC_Ver_3CompletedEventHandler
        
        Public Event Load_Personnel_SEC_Ver_4Completed As Load_Personnel_SEC_Ver_4CompletedEventHandler
        
        Public Event Closeout__Dispatch__InsertCompleted As Closeout__Dispatch__InsertCompletedEventHandler
        
        ''' <summary>
        ''' As with the field of the same stem, case is ignored, so a handler declared Handles
        ''' proxy.Pulsar_Account__SignupCompleted binds to this event.
        ''' </summary>
        Public Event pulsar_account__SignupCompleted As pulsar_account__SignupCompletedEventHandler
        
        Public Event Email_SubmitCompleted As Email_SubmitCompletedEventHandler
        
        Public Event Logging__Mini_SaveCompleted As Logging__Mini_SaveCompletedEventHandler
        
        Public Event Logging__Mini_LoadCompleted As Logging__Mini_LoadCompletedEventHandler
        
        Public Event complaint__FetchCompleted As complaint__FetchCompletedEventHandler
        
        Public Event complaint__Fetch_v2Completed As complaint__Fetch_v2CompletedEventHandler
        
        Public Event Accounts__Auth_AdjustmentCompleted As Accounts__Auth_AdjustmentCompletedEventHandler
        
        Public Event Accounts__Auth_Adjustment__v2Completed As Accounts__Auth_Adjustment__v2CompletedEventHandler
        
        Public Event Accounts__Auth_Adjustment__InsertCompleted As Accounts__Auth_Adjustment__InsertCompletedEventHandler
        
        Public Event Accounts__Auth_Adjustment__DeleteCompleted As Accounts__Auth_Adjustment__DeleteCompletedEventHandler
        
        Public Event Goa_Add_NewCompleted As Goa_Add_NewCompletedEventHandler
        
        Public Event Goa_Add_New__v2Completed As Goa_Add_New__v2CompletedEventHandler
        
        Public Event Goa_UpdateCompleted As Goa_UpdateCompletedEventHandler
        
        Public Event Goa_Conlist_LoadCompleted As Goa_Conlist_LoadCompletedEventHandler
        
        Public Event Goa_DeleteCompleted As Goa_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' The event object keeps a reference to every subscribed handler's target. While a handler
        ''' is attached, the proxy keeps that target reachable, so handlers added for a short-lived
        ''' object should be removed with RemoveHandler when that object is done.
        ''' </summary>
        Public Event Billing__PullCallsCompleted As Billing__PullCallsCompletedEventHandler
        
        Public Event Call__SearchCompleted As Call__SearchCompletedEventHandler
        
        Public Event Call__Search_2Completed As Call__Search_2CompletedEventHandler
        
        Public Event Call__Search_HistoricalCompleted As Call__Search_HistoricalCompletedEventHandler
        
        Public Event Call__Search_3Completed As Call__Search_3CompletedEventHandler
        
        ''' <summary>
        ''' Load__Pulsar, Check__Pulsar_Version, Pulsar__Save and Pulsar__Save__Finished each have
        ''' their own event. A subscriber to Pulsar__SaveCompleted is not told when
        ''' Pulsar__Save__FinishedCompleted is raised.
        ''' </summary>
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
        
        Public Event Discount_Promotions__LookupCompleted As Discount_Promotions__LookupCompletedEventHandler
        
        Public Event Discount_Promotions__Lookup_v2Completed As Discount_Promotions__Lookup_v2CompletedEventHandler
        
        Public Event Discount_Promotions__Lookup_v3Completed As Discount_Promotions__Lookup_v3CompletedEventHandler
        
        Public Event Discount_Promotions__LoadCompleted As Discount_Promotions__LoadCompletedEventHandler
        
        Public Event Discount_Promotions__Load_AllCompleted As Discount_Promotions__Load_AllCompletedEventHandler
        
        ''' <summary>
        ''' The six CC__ events line up one to one with the six CC__ callback fields, including the
        ''' separate _v2 forms of Approve and Decline.
        ''' </summary>
        Public Event CC__CheckCompleted As CC__CheckCompletedEventHandler
        
        Public Event CC__LoginCompleted As CC__LoginCompletedEventHandler
        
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
        
        Public Event Billable_Accounts__DeleteCompleted As Billable_Accounts__DeleteCompletedEventHandler
        
        Public Event Billable_Profiles__DeleteCompleted As Billable_Profiles__DeleteCompletedEventHandler
        
        Public Event Billable_Profiles__InsertCompleted As Billable_Profiles__InsertCompletedEventHandler
        
        Public Event Billable_Profiles__UpdateCompleted As Billable_Profiles__UpdateCompletedEventHandler
        
        Public Event Billable_Profiles__LoadCompleted As Billable_Profiles__LoadCompletedEventHandler
        
        Public Event Billable_Accounts__InsertCompleted As Billable_Accounts__InsertCompletedEventHandler
        
        Public Event Billable_Accounts__UpdateCompleted As Billable_Accounts__UpdateCompletedEventHandler
        
        Public Event Billable_Accounts__LoadCompleted As Billable_Accounts__LoadCompletedEventHandler
        
        Public Event Billable_Location_800__LoadCompleted As Billable_Location_800__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Change_Call__Add_Notes and Call__Add_Notes are different events with different handler
        ''' types. Their names end the same way, but they are not interchangeable.
        ''' </summary>
        Public Event Change_Call__Add_NotesCompleted As Change_Call__Add_NotesCompletedEventHandler
        
        Public Event Change_Call__TUpdateCompleted As Change_Call__TUpdateCompletedEventHandler
        
        Public Event Change_Call__NotesCompleted As Change_Call__NotesCompletedEventHandler
        
        Public Event AddNew__Admin_Area__GetDataCompleted As AddNew__Admin_Area__GetDataCompletedEventHandler
        
        Public Event Update__Admin_Area__GetDataCompleted As Update__Admin_Area__GetDataCompletedEventHandler
        
        ''' <summary>
        ''' This event keeps the single underscore before Delete, exactly as in its callback field.
        ''' An event name spelled Delete__Admin_Area__DeleteCompleted would not exist.
        ''' </summary>
        Public Event Delete__Admin_Area_DeleteCompleted As Delete__Admin_Area_DeleteCompletedEventHandler
        
        Public Event AccMgr__Pull_CallsCompleted As AccMgr__Pull_CallsCompletedEventHandler
        
        Public Event AccMgr__Pull_Calls__v2Completed As AccMgr__Pull_Calls__v2CompletedEventHandler
        
        Public Event AccMgr__Save_CallCompleted As AccMgr__Save_CallCompletedEventHandler
        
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
        
        ''' <summary>
        ''' SubArea_AddNewCompleted is not part of the Sub_Areas__ pair of events further down. It
        ''' has its own handler type and its own subscribers.
        ''' </summary>
        Public Event SubArea_AddNewCompleted As SubArea_AddNewCompletedEventHandler
        
        Public Event Dispatch_Center__LoadCompleted As Dispatch_Center__LoadCompletedEventHandler
        
        Public Event Dispatch_Center__Update_DLocsCompleted As Dispatch_Center__Update_DLocsCompletedEventHandler
        
        Public Event Dispatch_Center__Update_SettingsCompleted As Dispatch_Center__Update_SettingsCompletedEventHandler
        
        Public Event Report_InfoCompleted As Report_InfoCompletedEventHandler
        
        Public Event Report_ThisCompleted As Report_ThisCompletedEventHandler
        
        Public Event Send_AlertCompleted As Send_AlertCompletedEventHandler
        
        Public Event Report_IssueCompleted As Report_IssueCompletedEventHandler
        
        Public Event DB__GetDateCompleted As DB__GetDateCompletedEventHandler
        
        Public Event Changes__Check_NewCompleted As Changes__Check_NewCompletedEventHandler
        
        Public Event Changes__GetNewCompleted As Changes__GetNewCompletedEventHandler
        
        Public Event Changes__GetNew_NewCompleted As Changes__GetNew_NewCompletedEventHandler
        
        ''' <summary>
        ''' Each login-related operation raises only its own event, and a subscription to one login
        ''' event does not cover the others.
        ''' </summary>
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
        ''' Cal__Add_IntoDBCompleted, Cal__Add_IntoDBbCompleted and Call__Add_IntoDBCompleted are
        ''' three different events. A handler attached to one of them never runs for a completion
        ''' raised on another.
        ''' </summary>
        Public Event Cal__Add_IntoDBCompleted As Cal__Add_IntoDBCompletedEventHandler
        
        Public Event Cal__Add_IntoDBbCompleted As Cal__Add_IntoDBbCompletedEventHandler
        
        Public Event Call__Add_IntoDBCompleted As Call__Add_IntoDBCompletedEventHandler
        
        Public Event Call__Add_NotesCompleted As Call__Add_NotesCompletedEventHandler
        
        Public Event Complaint__Send_SecureCompleted As Complaint__Send_SecureCompletedEventHandler
        
        Public Event Complaint__Save_SecureCompleted As Complaint__Save_SecureCompletedEventHandler
        
        Public Event Fax__Save_FaxCompleted As Fax__Save_FaxCompletedEventHandler
        
        Public Event Fax__Pull_Faxes_SQLCompleted As Fax__Pull_Faxes_SQLCompletedEventHandler
        
        Public Event Fax__Pull_Faxes_2__SQLCompleted As Fax__Pull_Faxes_2__SQLCompletedEventHandler
        
        Public Event Load__Fetch_CallCompleted As Load__Fetch_CallCompletedEventHandler
        
        ''' <summary>
        ''' Every _Secure event has a plain twin where the field list has one. Code that moves
        ''' between the two forms must change both the handler type and the event it attaches to.
        ''' </summary>
        Public Event Load__Live_Calls__GetData_SecureCompleted As Load__Live_Calls__GetData_SecureCompletedEventHandler
        
        Public Event Load__Live_Calls__GetDataCompleted As Load__Live_Calls__GetDataCompletedEventHandler
        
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
        
        Public Event Personnel__GetData_SecureCompleted As Personnel__GetData_SecureCompletedEventHandler
        
        Public Event Personnel__GetDataCompleted As Personnel__GetDataCompletedEventHandler
        
        ''' <summary>
        ''' The Accounts__ events cover two secure forms and three plain forms, the plain GetData
        ''' form having a _v2 variant. The Accounts_Payable__ events below belong to a separate
        ''' group with a single underscore after Accounts.
        ''' </summary>
        Public Event Accounts__GetHeaders_SecureCompleted As Accounts__GetHeaders_SecureCompletedEventHandler
        
        Public Event Accounts__GetHeadersCompleted As Accounts__GetHeadersCompletedEventHandler
        
        Public Event Accounts__GetData_SecureCompleted As Accounts__GetData_SecureCompletedEventHandler
        
        Public Event Accounts__GetDataCompleted As Accounts__GetDataCompletedEventHandler
        
        Public Event Accounts__GetData_v2Completed As Accounts__GetData_v2CompletedEventHandler
        
        Public Event Accounts_Payable__GetDataCompleted As Accounts_Payable__GetDataCompletedEventHandler
        
        Public Event Accounts_Payable__InsertCompleted As Accounts_Payable__InsertCompletedEventHandler
        
        Public Event Accounts_Payable__UpdateCompleted As Accounts_Payable__UpdateCompletedEventHandler
        
        Public Event Accounts_Payable__DeleteCompleted As Accounts_Payable__DeleteCompletedEventHandler
        
        ''' <summary>
        ''' This is the last of the 157 events. It pairs with
        ''' Load__Makes__GetDataOperationCompleted, and like every event here it belongs to the
        ''' single proxy instance it was subscribed on.
        ''' </summary>
        Public Event Load__Makes__GetDataCompleted As Load__Makes__GetDataCompletedEventHandler
        
    End Class
    
End Namespace
