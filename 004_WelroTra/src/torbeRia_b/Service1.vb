Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://wser.telsania.com/pulsar/actions/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each private SendOrPostCallback field pairs with the public event that has the same stem
        ''' plus "Completed". The fields and the events run in the same order, one field per event.
        ''' Adding, removing or renaming an operation means changing the field, the event and its
        ''' handler type together. A SendOrPostCallback takes a single Object argument. Like any
        ''' delegate field, it holds Nothing until assigned, and invoking it while it is Nothing
        ''' throws NullReferenceException. None of these fields has an initializer, so every one of
        ''' them starts as Nothing.
        ''' </summary>
        Private Punch_Points__Load_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with the Punch_Points__Load_TotalsCompleted event, whose type is
        ''' Punch_Points__Load_TotalsCompletedEventHandler. This stem is a prefix of the next two
        ''' field names, so a search for "Punch_Points__Load_Totals" matches three fields and three
        ''' events, not one.
        ''' </summary>
        Private Punch_Points__Load_TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The stem ends in a lower-case "date". Because the language ignores case, a field spelled
        ''' with "By_Date" would clash with this one rather than sit beside it. The stem is also a
        ''' prefix of the __v3 field that follows.
        ''' </summary>
        Private Punch_Points__Load_Totals__By_dateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name has a double underscore before "v3", while Punch_Points__Load_v2 has a single
        ''' one before "v2". Each field name matches its event name exactly, so keep the separators
        ''' as they stand rather than making them uniform.
        ''' </summary>
        Private Punch_Points__Load_Totals__By_date__v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The field name is the stem plus "OperationCompleted", and the event name is the same
        ''' stem plus "Completed". Here that gives Punch_Points__InsertCompleted. It is the only
        ''' Insert entry among the Punch_Points fields, and both lists keep it fifth.
        ''' </summary>
        Private Punch_Points__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Ver_3 and Ver_4 are two separate fields, each paired with its own event. Dropping one
        ''' while its event remains breaks the one-to-one pairing.
        ''' </summary>
        Private Load_Personnel_SEC_Ver_3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load_Personnel_SEC_Ver_4 uses single underscores after "Load". The
        ''' Load__Personnel__GetHeaders fields further down use double ones, so these names do not
        ''' share a prefix.
        ''' </summary>
        Private Load_Personnel_SEC_Ver_4OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The stem contains "Dispatch" but has a different prefix from the Dispatch_Center__
        ''' fields. A search on "Dispatch" reaches this field, its event, and the three
        ''' Dispatch_Center pairs.
        ''' </summary>
        Private Closeout__Dispatch__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic identifiers are case-insensitive. A new field whose name differs from this
        ''' one, or from any other here, only in letter case would be a duplicate declaration and
        ''' would not compile.
        ''' </summary>
        Private pulsar_account__SignupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Email_Submit uses one underscore as its only separator. Its event,
        ''' Email_SubmitCompleted, keeps that single underscore.
        ''' </summary>
        Private Email_SubmitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AccMgr__Pull_Calls is a prefix of the AccMgr__Pull_Calls__v2 name on the next field.
        ''' Renaming by prefix would therefore change both fields and both events.
        ''' </summary>
        Private AccMgr__Pull_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AccMgr__Pull_Calls__v2Completed and its handler type of the same stem. It is
        ''' kept beside the unsuffixed field in both lists.
        ''' </summary>
        Private AccMgr__Pull_Calls__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Save_Call has a singular "Call", while the Pull_Calls fields above have "Calls". The
        ''' names differ by one letter, so edits must respect that letter.
        ''' </summary>
        Private AccMgr__Save_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AccMgr__Report__Del is a prefix of AccMgr__Report__Del_yr, declared next. A prefix match
        ''' on this stem also selects the _yr field and event.
        ''' </summary>
        Private AccMgr__Report__DelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The "_yr" suffix is lower case. Changing its case would not create a new identifier, but
        ''' changing the letters would break the match with AccMgr__Report__Del_yrCompleted.
        ''' </summary>
        Private AccMgr__Report__Del_yrOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AccMgr__Report__BadDebtCompleted. "BadDebt" is written with no underscore
        ''' inside it.
        ''' </summary>
        Private AccMgr__Report__BadDebtOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AccMgr__Report__Old is the last of the four AccMgr__Report__ fields. It sits in the same
        ''' position among the events.
        ''' </summary>
        Private AccMgr__Report__OldOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The four AccMgr__SubItems__ fields run Fetch, Delete, Update, Insert. The events use
        ''' that same order rather than an alphabetical one.
        ''' </summary>
        Private AccMgr__SubItems__FetchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AccMgr__SubItems__DeleteCompleted. This is the second of the SubItems group
        ''' in both lists.
        ''' </summary>
        Private AccMgr__SubItems__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with AccMgr__SubItems__UpdateCompleted and its handler type,
        ''' AccMgr__SubItems__UpdateCompletedEventHandler.
        ''' </summary>
        Private AccMgr__SubItems__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AccMgr__SubItems__Insert closes both the SubItems group and the AccMgr__ group in the
        ''' field list and the event list.
        ''' </summary>
        Private AccMgr__SubItems__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The prefix Accounting_Payroll__ is distinct from Accounts_Payable__ further down,
        ''' although both begin with "Accoun". Match on the full prefix when editing either group.
        ''' </summary>
        Private Accounting_Payroll__Load_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "By_Loc" has an upper-case L, while the Punch_Points By_date stem uses lower-case
        ''' "date". Neither spelling has to agree with the other, only with its own event.
        ''' </summary>
        Private Accounting_Payroll__Load_Calls__By_LocOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Accounting_Payroll__Update_Call is a prefix of the __v2 field that follows. The
        ''' unsuffixed entry stays as a separate field with its own event.
        ''' </summary>
        Private Accounting_Payroll__Update_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Accounting_Payroll__Update_Call__v2Completed. Its separator before "v2" is a
        ''' double underscore.
        ''' </summary>
        Private Accounting_Payroll__Update_Call__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' SubArea_AddNew has no underscore inside "SubArea" and a single one before "AddNew". That
        ''' sets it apart from the Sub_Areas__ fields, so a search on "Sub_Areas" misses it.
        ''' </summary>
        Private SubArea_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three Dispatch_Center__ fields run Load, Update_DLocs, Update_Settings. Their events
        ''' follow the same order.
        ''' </summary>
        Private Dispatch_Center__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "DLocs" keeps its capital D and L as written. Since case is ignored, a respelled variant
        ''' differing only in case would refer to the same name.
        ''' </summary>
        Private Dispatch_Center__Update_DLocsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Dispatch_Center__Update_SettingsCompleted. This is the last of the
        ''' Dispatch_Center group.
        ''' </summary>
        Private Dispatch_Center__Update_SettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Logging__Mini_Save is declared before Logging__Mini_Load. The two events appear in the
        ''' same Save-then-Load order.
        ''' </summary>
        Private Logging__Mini_SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Logging__Mini_LoadCompleted and Logging__Mini_LoadCompletedEventHandler.
        ''' </summary>
        Private Logging__Mini_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' complaint__Fetch begins in lower case while Complaint__Send_Secure and
        ''' Complaint__Save_Secure begin in upper case. The case difference means nothing to the
        ''' language, so only the rest of each name keeps them apart.
        ''' </summary>
        Private complaint__FetchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' complaint__Fetch_v2 has a single underscore before "v2" and keeps the lower-case
        ''' "complaint" of the field above it. Its event must be spelled
        ''' complaint__Fetch_v2Completed.
        ''' </summary>
        Private complaint__Fetch_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Accounts__Auth_AdjustmentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Accounts__Auth_Adjustment and Accounts__Auth_Adjustment__v2 coexist as separate fields.
        ''' A v2 entry here sits alongside the unsuffixed one rather than replacing it.
        ''' </summary>
        Private Accounts__Auth_Adjustment__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Accounts__Auth_Adjustment__Insert and the Delete field after it extend the
        ''' Auth_Adjustment stem. A prefix search on the stem therefore returns four fields.
        ''' </summary>
        Private Accounts__Auth_Adjustment__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Accounts__Auth_Adjustment__DeleteCompleted. This is the last of the four
        ''' Auth_Adjustment entries in each list.
        ''' </summary>
        Private Accounts__Auth_Adjustment__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Goa_ fields use a single underscore after "Goa", unlike the double underscore after
        ''' most prefixes here. Keep that form when adding another Goa_ operation.
        ''' </summary>
        Private Goa_Add_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Goa_Add_New__v2 sits beside Goa_Add_New rather than replacing it, and each has its own
        ''' event.
        ''' </summary>
        Private Goa_Add_New__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Goa_UpdateCompleted. This is the third of the five Goa_ fields.
        ''' </summary>
        Private Goa_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "Conlist" has a lower-case l. It pairs with Goa_Conlist_LoadCompleted.
        ''' </summary>
        Private Goa_Conlist_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Goa_Delete closes the Goa_ group in both lists.
        ''' </summary>
        Private Goa_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "PullCalls" has no underscore, while the AccMgr__Pull_Calls names do. A search for
        ''' "Pull_Calls" therefore skips this field and its event.
        ''' </summary>
        Private Billing__PullCallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Call__Search, Call__Search_2, Call__Search_Historical and Call__Search_3 are four
        ''' distinct fields. Their declaration order is not numeric, and it follows the event order
        ''' below.
        ''' </summary>
        Private Call__SearchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Call__Search_2 is declared after Call__Search and before Call__Search_Historical. The
        ''' event list mirrors that order.
        ''' </summary>
        Private Call__Search_2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Call__Search_HistoricalCompleted. It sits between the _2 and _3 entries in
        ''' both lists.
        ''' </summary>
        Private Call__Search_HistoricalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Call__Search_3 is the last of the four Call__Search fields. Its event is
        ''' Call__Search_3Completed.
        ''' </summary>
        Private Call__Search_3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Pulsar, Check__Pulsar_Version, Pulsar__Save and Pulsar__Save__Finished all contain
        ''' "Pulsar", but in different positions. No single prefix groups them.
        ''' </summary>
        Private Load__PulsarOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Check__Pulsar_VersionCompleted. "Check__" is the only prefix of its kind in
        ''' this class.
        ''' </summary>
        Private Check__Pulsar_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pulsar__Save is a prefix of Pulsar__Save__Finished. A prefix rename touches both pairs.
        ''' </summary>
        Private Pulsar__SaveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Pulsar__Save__FinishedCompleted, which uses double underscores on both sides
        ''' of "Save".
        ''' </summary>
        Private Pulsar__Save__FinishedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Deposits_Expenses__ fields run Insert, Load, Update, Remove, Update_Comments. Their
        ''' events keep that order.
        ''' </summary>
        Private Deposits_Expenses__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Deposits_Expenses__LoadCompleted, the second entry of its group.
        ''' </summary>
        Private Deposits_Expenses__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Deposits_Expenses__Update is a prefix of Deposits_Expenses__Update_Comments. A match on
        ''' this stem also reaches that field.
        ''' </summary>
        Private Deposits_Expenses__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This group uses "Remove" where most groups here use "Delete". A search for "__Delete"
        ''' does not find it.
        ''' </summary>
        Private Deposits_Expenses__RemoveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Deposits_Expenses__Update_CommentsCompleted. This is the last
        ''' Deposits_Expenses entry.
        ''' </summary>
        Private Deposits_Expenses__Update_CommentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "memos" is written in lower case, here and in memos__LoadCompleted. Because case is
        ''' ignored, a "Memos__Load" field would collide with it.
        ''' </summary>
        Private memos__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with memos__UpdateCompleted, the second of the two memos entries.
        ''' </summary>
        Private memos__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Sheets__ fields run Delete, Insert, Update, Load, Load_Titles. Their events follow
        ''' the same sequence.
        ''' </summary>
        Private Sheets__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Sheets__InsertCompleted and its handler type,
        ''' Sheets__InsertCompletedEventHandler.
        ''' </summary>
        Private Sheets__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Sheets__UpdateCompleted, the third of the five Sheets entries.
        ''' </summary>
        Private Sheets__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Sheets__Load is a prefix of Sheets__Load_Titles. Prefix-based edits reach both.
        ''' </summary>
        Private Sheets__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Sheets__Load_TitlesCompleted, the last of the Sheets group.
        ''' </summary>
        Private Sheets__Load_TitlesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Discount_Promotions__ fields run Insert, Update, Lookup, Load, Load_All. Each has a
        ''' same-named event.
        ''' </summary>
        Private Discount_Promotions__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Discount_Promotions__UpdateCompleted.
        ''' </summary>
        Private Discount_Promotions__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lookup and Load are separate operations, and each has its own field and event.
        ''' </summary>
        Private Discount_Promotions__LookupOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Discount_Promotions__Load is a prefix of Discount_Promotions__Load_All on the next
        ''' field.
        ''' </summary>
        Private Discount_Promotions__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Discount_Promotions__Load_AllCompleted, which closes the group.
        ''' </summary>
        Private Discount_Promotions__Load_AllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The CC__ fields come in plain and _v2 pairs for Approve and Decline, each with its own
        ''' field and event.
        ''' </summary>
        Private CC__CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CC__LoginCompleted. This is separate from Login__Secure, Login_Code and
        ''' Login_CodeONLY, which lack the CC__ prefix.
        ''' </summary>
        Private CC__LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CC__Approve is a prefix of CC__Approve_v2. Its v2 partner is not adjacent, because
        ''' CC__Decline comes between them in both lists.
        ''' </summary>
        Private CC__ApproveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CC__DeclineCompleted. It is declared before the two _v2 fields.
        ''' </summary>
        Private CC__DeclineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CC__Approve_v2Completed. It uses a single underscore before "v2".
        ''' </summary>
        Private CC__Approve_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with CC__Decline_v2Completed, the last CC__ entry.
        ''' </summary>
        Private CC__Decline_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with App_Tracker__InsertCompleted. "App_Tracker" has a single internal underscore
        ''' and a double one before "Insert".
        ''' </summary>
        Private App_Tracker__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name has a single underscore before "v2", unlike the double underscore in names
        ''' such as AccMgr__Pull_Calls__v2. It must stay spelled exactly as in
        ''' Punch_Points__Pull_Range_v2Completed.
        ''' </summary>
        Private Punch_Points__Pull_RangeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Punch_Points__Pull_Range_v2Completed and its handler type with the same stem.
        ''' </summary>
        Private Punch_Points__Pull_Range_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Punch_Points__Load is a prefix of Punch_Points__Load_v2 and the Load_Totals names, yet
        ''' it is declared far from them. A prefix search finds all of them.
        ''' </summary>
        Private Punch_Points__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Report_Info, Report_This and Report_Issue use a single underscore. Send_Alert sits
        ''' between This and Issue in both lists.
        ''' </summary>
        Private Report_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Report_ThisCompleted and Report_ThisCompletedEventHandler.
        ''' </summary>
        Private Report_ThisOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Send_Alert is the only "Send_" prefix here. Complaint__Send_Secure has "Send" mid-name
        ''' instead.
        ''' </summary>
        Private Send_AlertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Report_IssueCompleted, the last of this run.
        ''' </summary>
        Private Report_IssueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with DB__GetDateCompleted and DB__GetDateCompletedEventHandler.
        ''' </summary>
        Private DB__GetDateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Changes__Check_New, Changes__GetNew and Changes__GetNew_New are three separate fields.
        ''' The last two share a prefix.
        ''' </summary>
        Private Changes__Check_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Changes__GetNew is a prefix of Changes__GetNew_New, so a rename by prefix reaches both.
        ''' </summary>
        Private Changes__GetNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Changes__GetNew_NewCompleted. "New" appears twice in the stem, and the copies
        ''' are separate words.
        ''' </summary>
        Private Changes__GetNew_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Several operations here come in a plain form and a _Secure form, such as Login__Secure,
        ''' Call__Add_New_Secure and Accounts__GetData_Secure. Each form has its own field, so a
        ''' change to one leaves the other untouched.
        ''' </summary>
        Private Login__SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Login_Code has a single underscore, while Login__Secure above has a double one. The name
        ''' is a prefix of Login_CodeONLY.
        ''' </summary>
        Private Login_CodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "ONLY" is upper case. It pairs with Login_CodeONLYCompleted.
        ''' </summary>
        Private Login_CodeONLYOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "remote_checker" is all lower case. It pairs with remote_checker__New_SecureCompleted.
        ''' </summary>
        Private remote_checker__New_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _Secure variant is declared before the plain Call__Add_New here, the reverse of the
        ''' order used for the Live_Calls fields below.
        ''' </summary>
        Private Call__Add_New_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Call__Add_New is a prefix of Call__Add_New_Secure, Call__Add_NewCompleted and
        ''' Call__Add_New_SecureCompleted.
        ''' </summary>
        Private Call__Add_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "CallQuote" has no separator. A search for "Call__Add_New" does not reach this field.
        ''' </summary>
        Private CallQuote__Add_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cal__Add_IntoDB, Cal__Add_IntoDBb and Call__Add_IntoDB are three distinct names
        ''' separated by a single letter each. Check any rename or search-and-replace against all
        ''' three.
        ''' </summary>
        Private Cal__Add_IntoDBOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Cal__Add_IntoDBbCompleted, whose stem ends in "IntoDBb".
        ''' </summary>
        Private Cal__Add_IntoDBbOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Call__Add_IntoDBCompleted. This is the only one of the three IntoDB names
        ''' with "Call".
        ''' </summary>
        Private Call__Add_IntoDBOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Call__Add_Notes, Change_Call__Add_Notes and Change_Call__Notes are separate fields, so a
        ''' pattern match on "Add_Notes" or "__Notes" hits more than one of them.
        ''' </summary>
        Private Call__Add_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Complaint__Send_SecureCompleted. There is no plain Complaint__Send
        ''' counterpart among these fields.
        ''' </summary>
        Private Complaint__Send_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Complaint__Save_SecureCompleted, the second of the two capitalized
        ''' Complaint__ entries.
        ''' </summary>
        Private Complaint__Save_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "Fax" appears twice in this stem. It pairs with Fax__Save_FaxCompleted.
        ''' </summary>
        Private Fax__Save_FaxOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Fax__Pull_Faxes_SQL and Fax__Pull_Faxes_2__SQL differ in the "_2" and in the separator
        ''' before "SQL", and both are kept.
        ''' </summary>
        Private Fax__Pull_Faxes_SQLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Fax__Pull_Faxes_2__SQLCompleted. It is declared right after
        ''' Fax__Pull_Faxes_SQL, matching the event order.
        ''' </summary>
        Private Fax__Pull_Faxes_2__SQLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__Fetch_CallCompleted, which uses a singular "Call".
        ''' </summary>
        Private Load__Fetch_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Live_Calls__GetData_Secure precedes the plain Load__Live_Calls__GetData. Each has
        ''' its own event.
        ''' </summary>
        Private Load__Live_Calls__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Live_Calls__GetData is a prefix of the _Secure stem above it.
        ''' </summary>
        Private Load__Live_Calls__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Closed_Calls__GetData_Secure has no plain counterpart among these fields.
        ''' </summary>
        Private Load__Closed_Calls__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Map and Save__Map share the "Map" suffix but use different verbs as prefixes.
        ''' </summary>
        Private Load__MapOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Save__MapCompleted. Save__Map is the only "Save__" prefix here.
        ''' </summary>
        Private Save__MapOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Location_List uses a singular "Location". The next two fields use "Locations", so
        ''' a search for "Locations" misses this one.
        ''' </summary>
        Private Load__Location_ListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Locations__GetData_Secure precedes the plain GetData field, and each pairs with
        ''' its own event.
        ''' </summary>
        Private Load__Locations__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__Locations__GetDataCompleted. Its name is a prefix of the _Secure stem.
        ''' </summary>
        Private Load__Locations__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Location__Update__Mapped_Zones and Location__Load__Mapped_Zones differ only in the verb.
        ''' Both use the singular "Location__" prefix.
        ''' </summary>
        Private Location__Update__Mapped_ZonesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Location__Load__Mapped_ZonesCompleted.
        ''' </summary>
        Private Location__Load__Mapped_ZonesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__Accounts__DisabledCompleted. It begins with "Load__", so a search for
        ''' "Accounts__" placed at the start of a name misses it.
        ''' </summary>
        Private Load__Accounts__DisabledOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__ServicesCompleted and Load__ServicesCompletedEventHandler.
        ''' </summary>
        Private Load__ServicesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__Live_BB__GetDataCompleted. It shares the "Load__Live_" prefix with the
        ''' Live_Calls fields.
        ''' </summary>
        Private Load__Live_BB__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Sub_Areas__GetHeaders and Sub_Areas__GetData form a headers-and-data pair, in that order
        ''' in both lists.
        ''' </summary>
        Private Sub_Areas__GetHeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Sub_Areas__GetDataCompleted.
        ''' </summary>
        Private Sub_Areas__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__Stored__PersonnelCompleted. It is separate from the Load_Personnel_SEC
        ''' fields and the Load__Personnel__ fields.
        ''' </summary>
        Private Load__Stored__PersonnelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Personnel__GetHeaders_Secure, Load__Personnel__GetHeaders_New,
        ''' Personnel__GetData_Secure and Personnel__GetData are four independent fields. Some carry
        ''' the "Load__" prefix and some do not.
        ''' </summary>
        Private Load__Personnel__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__Personnel__GetHeaders_NewCompleted. There is no plain GetHeaders
        ''' counterpart for Personnel here.
        ''' </summary>
        Private Load__Personnel__GetHeaders_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Personnel__GetData_Secure precedes the plain Personnel__GetData, and each has its own
        ''' event.
        ''' </summary>
        Private Personnel__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Personnel__GetDataCompleted. Its name is a prefix of the _Secure stem.
        ''' </summary>
        Private Personnel__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Accounts__ headers and data fields each come as _Secure then plain. Their events
        ''' follow that same order.
        ''' </summary>
        Private Accounts__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Accounts__GetHeadersCompleted.
        ''' </summary>
        Private Accounts__GetHeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Accounts__GetData_SecureCompleted.
        ''' </summary>
        Private Accounts__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Accounts__GetData is a prefix of both Accounts__GetData_Secure and Accounts__GetData_v2.
        ''' </summary>
        Private Accounts__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Accounts__GetData_v2 uses a single underscore before "v2". It pairs with
        ''' Accounts__GetData_v2Completed.
        ''' </summary>
        Private Accounts__GetData_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Accounts_Payable__ fields run GetData, Insert, Update, Delete. Their events follow
        ''' that order.
        ''' </summary>
        Private Accounts_Payable__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Accounts_Payable__InsertCompleted.
        ''' </summary>
        Private Accounts_Payable__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Accounts_Payable__UpdateCompleted.
        ''' </summary>
        Private Accounts_Payable__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Accounts_Payable__DeleteCompleted, the last of this group.
        ''' </summary>
        Private Accounts_Payable__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Makes__GetData and Load__Models__GetData are adjacent and named in parallel, and
        ''' each has its own event.
        ''' </summary>
        Private Load__Makes__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__Models__GetDataCompleted.
        ''' </summary>
        Private Load__Models__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__SVP__GetHeaders and Load__SVP__GetData form a headers-then-data pair in both
        ''' lists.
        ''' </summary>
        Private Load__SVP__GetHeadersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Load__SVP__GetDataCompleted.
        ''' </summary>
        Private Load__SVP__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetData_2 is declared before GetData, matching the event order. Field declaration order
        ''' has no effect at run time because none of these fields has an initializer, so the order
        ''' only keeps the two lists aligned.
        ''' </summary>
        Private Load__Access_Profiles__GetData_2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Load__Access_Profiles__GetData is a prefix of the _2 stem declared just above it.
        ''' </summary>
        Private Load__Access_Profiles__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Billable_Accounts__Delete sits apart from the other Billable_Accounts fields, the same
        ''' way its event sits apart below. When moving one, move its partner in the event list too
        ''' so the lists stay aligned.
        ''' </summary>
        Private Billable_Accounts__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Billable_Profiles__ fields run Delete, Insert, Update, Load. They come between
        ''' Billable_Accounts__Delete and the remaining Billable_Accounts fields.
        ''' </summary>
        Private Billable_Profiles__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Billable_Profiles__InsertCompleted.
        ''' </summary>
        Private Billable_Profiles__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Billable_Profiles__UpdateCompleted.
        ''' </summary>
        Private Billable_Profiles__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Billable_Profiles__LoadCompleted, the last Billable_Profiles entry.
        ''' </summary>
        Private Billable_Profiles__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Billable_Accounts__Insert resumes the Billable_Accounts group begun by the Delete field
        ''' above the Profiles fields.
        ''' </summary>
        Private Billable_Accounts__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Billable_Accounts__UpdateCompleted.
        ''' </summary>
        Private Billable_Accounts__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Billable_Accounts__LoadCompleted.
        ''' </summary>
        Private Billable_Accounts__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The digits "800" are part of the identifier. It pairs with
        ''' Billable_Location_800__LoadCompleted.
        ''' </summary>
        Private Billable_Location_800__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Change_Call__Add_Notes contains Call__Add_Notes as a substring. A search for
        ''' "Call__Add_Notes" therefore finds both fields and both events.
        ''' </summary>
        Private Change_Call__Add_NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' "TUpdate" has a capital T joined to "Update". It pairs with
        ''' Change_Call__TUpdateCompleted.
        ''' </summary>
        Private Change_Call__TUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Change_Call__NotesCompleted, the last Change_Call__ entry.
        ''' </summary>
        Private Change_Call__NotesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddNew__Admin_Area__GetData and Update__Admin_Area__GetData share the
        ''' "__Admin_Area__GetData" tail and differ only in their leading verb.
        ''' </summary>
        Private AddNew__Admin_Area__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Pairs with Update__Admin_Area__GetDataCompleted. It is the second of the three
        ''' Admin_Area entries.
        ''' </summary>
        Private Update__Admin_Area__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The last separator in this name is a single underscore, unlike the double underscores in
        ''' AddNew__Admin_Area__GetData and Update__Admin_Area__GetData. Keep it matching
        ''' Delete__Admin_Area_DeleteCompleted.
        ''' </summary>
        Private Delete__Admin_Area_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field starts False, the default for a Boolean field, and stays False until
        ''' something assigns it. It is the only field here that is not a completion callback.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Event Punch_Points__Load_v2Completed As Punch_Points__Load_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event Punch_Points__Load_TotalsCompleted As Punch_Points__Load_TotalsCompletedEventHandler
        
        '''<remarks/>
        Public Event Punch_Points__Load_Totals__By_dateCompleted As Punch_Points__Load_Totals__By_dateCompletedEventHandler
        
        '''<remarks/>
        Public Event Punch_Points__Load_Totals__By_date__v3Completed As Punch_Points__Load_Totals__By_date__v3CompletedEventHandler
        
        '''<remarks/>
        Public Event Punch_Points__InsertCompleted As Punch_Points__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Load_Personnel_SEC_Ver_3Completed As Load_Personnel_SEC_Ver_3CompletedEventHandler
        
        '''<remarks/>
        Public Event Load_Personnel_SEC_Ver_4Completed As Load_Personnel_SEC_Ver_4CompletedEventHandler
        
        '''<remarks/>
        Public Event Closeout__Dispatch__InsertCompleted As Closeout__Dispatch__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event pulsar_account__SignupCompleted As pulsar_account__SignupCompletedEventHandler
        
        '''<remarks/>
        Public Event Email_SubmitCompleted As Email_SubmitCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__Pull_CallsCompleted As AccMgr__Pull_CallsCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__Pull_Calls__v2Completed As AccMgr__Pull_Calls__v2CompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__Save_CallCompleted As AccMgr__Save_CallCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__Report__DelCompleted As AccMgr__Report__DelCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__Report__Del_yrCompleted As AccMgr__Report__Del_yrCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__Report__BadDebtCompleted As AccMgr__Report__BadDebtCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__Report__OldCompleted As AccMgr__Report__OldCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__SubItems__FetchCompleted As AccMgr__SubItems__FetchCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__SubItems__DeleteCompleted As AccMgr__SubItems__DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__SubItems__UpdateCompleted As AccMgr__SubItems__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event AccMgr__SubItems__InsertCompleted As AccMgr__SubItems__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounting_Payroll__Load_CallsCompleted As Accounting_Payroll__Load_CallsCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounting_Payroll__Load_Calls__By_LocCompleted As Accounting_Payroll__Load_Calls__By_LocCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounting_Payroll__Update_CallCompleted As Accounting_Payroll__Update_CallCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounting_Payroll__Update_Call__v2Completed As Accounting_Payroll__Update_Call__v2CompletedEventHandler
        
        '''<remarks/>
        Public Event SubArea_AddNewCompleted As SubArea_AddNewCompletedEventHandler
        
        '''<remarks/>
        Public Event Dispatch_Center__LoadCompleted As Dispatch_Center__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Dispatch_Center__Update_DLocsCompleted As Dispatch_Center__Update_DLocsCompletedEventHandler
        
        '''<remarks/>
        Public Event Dispatch_Center__Update_SettingsCompleted As Dispatch_Center__Update_SettingsCompletedEventHandler
        
        '''<remarks/>
        Public Event Logging__Mini_SaveCompleted As Logging__Mini_SaveCompletedEventHandler
        
        '''<remarks/>
        Public Event Logging__Mini_LoadCompleted As Logging__Mini_LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event complaint__FetchCompleted As complaint__FetchCompletedEventHandler
        
        '''<remarks/>
        Public Event complaint__Fetch_v2Completed As complaint__Fetch_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__Auth_AdjustmentCompleted As Accounts__Auth_AdjustmentCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__Auth_Adjustment__v2Completed As Accounts__Auth_Adjustment__v2CompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__Auth_Adjustment__InsertCompleted As Accounts__Auth_Adjustment__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__Auth_Adjustment__DeleteCompleted As Accounts__Auth_Adjustment__DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event Goa_Add_NewCompleted As Goa_Add_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event Goa_Add_New__v2Completed As Goa_Add_New__v2CompletedEventHandler
        
        '''<remarks/>
        Public Event Goa_UpdateCompleted As Goa_UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Goa_Conlist_LoadCompleted As Goa_Conlist_LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Goa_DeleteCompleted As Goa_DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event Billing__PullCallsCompleted As Billing__PullCallsCompletedEventHandler
        
        '''<remarks/>
        Public Event Call__SearchCompleted As Call__SearchCompletedEventHandler
        
        '''<remarks/>
        Public Event Call__Search_2Completed As Call__Search_2CompletedEventHandler
        
        '''<remarks/>
        Public Event Call__Search_HistoricalCompleted As Call__Search_HistoricalCompletedEventHandler
        
        '''<remarks/>
        Public Event Call__Search_3Completed As Call__Search_3CompletedEventHandler
        
        '''<remarks/>
        Public Event Load__PulsarCompleted As Load__PulsarCompletedEventHandler
        
        '''<remarks/>
        Public Event Check__Pulsar_VersionCompleted As Check__Pulsar_VersionCompletedEventHandler
        
        '''<remarks/>
        Public Event Pulsar__SaveCompleted As Pulsar__SaveCompletedEventHandler
        
        '''<remarks/>
        Public Event Pulsar__Save__FinishedCompleted As Pulsar__Save__FinishedCompletedEventHandler
        
        '''<remarks/>
        Public Event Deposits_Expenses__InsertCompleted As Deposits_Expenses__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Deposits_Expenses__LoadCompleted As Deposits_Expenses__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Deposits_Expenses__UpdateCompleted As Deposits_Expenses__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Deposits_Expenses__RemoveCompleted As Deposits_Expenses__RemoveCompletedEventHandler
        
        '''<remarks/>
        Public Event Deposits_Expenses__Update_CommentsCompleted As Deposits_Expenses__Update_CommentsCompletedEventHandler
        
        '''<remarks/>
        Public Event memos__LoadCompleted As memos__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event memos__UpdateCompleted As memos__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Sheets__DeleteCompleted As Sheets__DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event Sheets__InsertCompleted As Sheets__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Sheets__UpdateCompleted As Sheets__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Sheets__LoadCompleted As Sheets__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Sheets__Load_TitlesCompleted As Sheets__Load_TitlesCompletedEventHandler
        
        '''<remarks/>
        Public Event Discount_Promotions__InsertCompleted As Discount_Promotions__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Discount_Promotions__UpdateCompleted As Discount_Promotions__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Discount_Promotions__LookupCompleted As Discount_Promotions__LookupCompletedEventHandler
        
        '''<remarks/>
        Public Event Discount_Promotions__LoadCompleted As Discount_Promotions__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Discount_Promotions__Load_AllCompleted As Discount_Promotions__Load_AllCompletedEventHandler
        
        '''<remarks/>
        Public Event CC__CheckCompleted As CC__CheckCompletedEventHandler
        
        '''<remarks/>
        Public Event CC__LoginCompleted As CC__LoginCompletedEventHandler
        
        '''<remarks/>
        Public Event CC__ApproveCompleted As CC__ApproveCompletedEventHandler
        
        '''<remarks/>
        Public Event CC__DeclineCompleted As CC__DeclineCompletedEventHandler
        
        '''<remarks/>
        Public Event CC__Approve_v2Completed As CC__Approve_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event CC__Decline_v2Completed As CC__Decline_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event App_Tracker__InsertCompleted As App_Tracker__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Punch_Points__Pull_RangeCompleted As Punch_Points__Pull_RangeCompletedEventHandler
        
        '''<remarks/>
        Public Event Punch_Points__Pull_Range_v2Completed As Punch_Points__Pull_Range_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event Punch_Points__LoadCompleted As Punch_Points__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Report_InfoCompleted As Report_InfoCompletedEventHandler
        
        '''<remarks/>
        Public Event Report_ThisCompleted As Report_ThisCompletedEventHandler
        
        '''<remarks/>
        Public Event Send_AlertCompleted As Send_AlertCompletedEventHandler
        
        '''<remarks/>
        Public Event Report_IssueCompleted As Report_IssueCompletedEventHandler
        
        '''<remarks/>
        Public Event DB__GetDateCompleted As DB__GetDateCompletedEventHandler
        
        '''<remarks/>
        Public Event Changes__Check_NewCompleted As Changes__Check_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event Changes__GetNewCompleted As Changes__GetNewCompletedEventHandler
        
        '''<remarks/>
        Public Event Changes__GetNew_NewCompleted As Changes__GetNew_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event Login__SecureCompleted As Login__SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Login_CodeCompleted As Login_CodeCompletedEventHandler
        
        '''<remarks/>
        Public Event Login_CodeONLYCompleted As Login_CodeONLYCompletedEventHandler
        
        '''<remarks/>
        Public Event remote_checker__New_SecureCompleted As remote_checker__New_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Call__Add_New_SecureCompleted As Call__Add_New_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Call__Add_NewCompleted As Call__Add_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event CallQuote__Add_NewCompleted As CallQuote__Add_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event Cal__Add_IntoDBCompleted As Cal__Add_IntoDBCompletedEventHandler
        
        '''<remarks/>
        Public Event Cal__Add_IntoDBbCompleted As Cal__Add_IntoDBbCompletedEventHandler
        
        '''<remarks/>
        Public Event Call__Add_IntoDBCompleted As Call__Add_IntoDBCompletedEventHandler
        
        '''<remarks/>
        Public Event Call__Add_NotesCompleted As Call__Add_NotesCompletedEventHandler
        
        '''<remarks/>
        Public Event Complaint__Send_SecureCompleted As Complaint__Send_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Complaint__Save_SecureCompleted As Complaint__Save_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Fax__Save_FaxCompleted As Fax__Save_FaxCompletedEventHandler
        
        '''<remarks/>
        Public Event Fax__Pull_Faxes_SQLCompleted As Fax__Pull_Faxes_SQLCompletedEventHandler
        
        '''<remarks/>
        Public Event Fax__Pull_Faxes_2__SQLCompleted As Fax__Pull_Faxes_2__SQLCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Fetch_CallCompleted As Load__Fetch_CallCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Live_Calls__GetData_SecureCompleted As Load__Live_Calls__GetData_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Live_Calls__GetDataCompleted As Load__Live_Calls__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Closed_Calls__GetData_SecureCompleted As Load__Closed_Calls__GetData_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__MapCompleted As Load__MapCompletedEventHandler
        
        '''<remarks/>
        Public Event Save__MapCompleted As Save__MapCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Location_ListCompleted As Load__Location_ListCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Locations__GetData_SecureCompleted As Load__Locations__GetData_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Locations__GetDataCompleted As Load__Locations__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Location__Update__Mapped_ZonesCompleted As Location__Update__Mapped_ZonesCompletedEventHandler
        
        '''<remarks/>
        Public Event Location__Load__Mapped_ZonesCompleted As Location__Load__Mapped_ZonesCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Accounts__DisabledCompleted As Load__Accounts__DisabledCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__ServicesCompleted As Load__ServicesCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Live_BB__GetDataCompleted As Load__Live_BB__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Sub_Areas__GetHeadersCompleted As Sub_Areas__GetHeadersCompletedEventHandler
        
        '''<remarks/>
        Public Event Sub_Areas__GetDataCompleted As Sub_Areas__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Stored__PersonnelCompleted As Load__Stored__PersonnelCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Personnel__GetHeaders_SecureCompleted As Load__Personnel__GetHeaders_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Personnel__GetHeaders_NewCompleted As Load__Personnel__GetHeaders_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event Personnel__GetData_SecureCompleted As Personnel__GetData_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Personnel__GetDataCompleted As Personnel__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__GetHeaders_SecureCompleted As Accounts__GetHeaders_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__GetHeadersCompleted As Accounts__GetHeadersCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__GetData_SecureCompleted As Accounts__GetData_SecureCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__GetDataCompleted As Accounts__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts__GetData_v2Completed As Accounts__GetData_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts_Payable__GetDataCompleted As Accounts_Payable__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts_Payable__InsertCompleted As Accounts_Payable__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts_Payable__UpdateCompleted As Accounts_Payable__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Accounts_Payable__DeleteCompleted As Accounts_Payable__DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Makes__GetDataCompleted As Load__Makes__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Models__GetDataCompleted As Load__Models__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__SVP__GetHeadersCompleted As Load__SVP__GetHeadersCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__SVP__GetDataCompleted As Load__SVP__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Access_Profiles__GetData_2Completed As Load__Access_Profiles__GetData_2CompletedEventHandler
        
        '''<remarks/>
        Public Event Load__Access_Profiles__GetDataCompleted As Load__Access_Profiles__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Accounts__DeleteCompleted As Billable_Accounts__DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Profiles__DeleteCompleted As Billable_Profiles__DeleteCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Profiles__InsertCompleted As Billable_Profiles__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Profiles__UpdateCompleted As Billable_Profiles__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Profiles__LoadCompleted As Billable_Profiles__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Accounts__InsertCompleted As Billable_Accounts__InsertCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Accounts__UpdateCompleted As Billable_Accounts__UpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Accounts__LoadCompleted As Billable_Accounts__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Billable_Location_800__LoadCompleted As Billable_Location_800__LoadCompletedEventHandler
        
        '''<remarks/>
        Public Event Change_Call__Add_NotesCompleted As Change_Call__Add_NotesCompletedEventHandler
        
        '''<remarks/>
        Public Event Change_Call__TUpdateCompleted As Change_Call__TUpdateCompletedEventHandler
        
        '''<remarks/>
        Public Event Change_Call__NotesCompleted As Change_Call__NotesCompletedEventHandler
        
        '''<remarks/>
        Public Event AddNew__Admin_Area__GetDataCompleted As AddNew__Admin_Area__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Update__Admin_Area__GetDataCompleted As Update__Admin_Area__GetDataCompletedEventHandler
        
        '''<remarks/>
        Public Event Delete__Admin_Area_DeleteCompleted As Delete__Admin_Area_DeleteCompletedEventHandler
        
    End Class
    
End Namespace
