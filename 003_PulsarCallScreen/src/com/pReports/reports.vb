Option Strict On
Option Explicit On


Namespace com.pReports
    
    ''' <summary>
    ''' SOAP client for the reports service. Each operation has five members: a blocking method, two
    ''' Async overloads, a private completion callback and a Completed event. The binding name here,
    ''' and the action and namespaces on every method, must match what the service publishes.
    ''' Messages are document/literal with wrapped parameters, so each parameter name becomes an XML
    ''' element name, and renaming a parameter changes the message the server receives.
    ''' DebuggerStepThrough makes the debugger step over these members. DesignerCategory "code"
    ''' opens the class in the code editor rather than on a design surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="reportsSoap", [Namespace]:="http://wser.telsania.com/pulsar/actions/")>  _
    Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion callback per operation. Each starts as Nothing, is created on the
        ''' first async call for that operation, and is reused for every later call on this
        ''' instance.
        ''' </summary>
        Private report__Dispatch_RankingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by the Billing_Breakdown async pair. The userState overload creates it,
        ''' pointing at Onreport__Billing_BreakdownOperationCompleted, and passes it to every
        ''' InvokeAsync for that operation.
        ''' </summary>
        Private report__Billing_BreakdownOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Has the same lifecycle for report__Billing_Breakdown_v2. A separate slot means each
        ''' operation's completion raises its own event, even though both requests share a
        ''' signature.
        ''' </summary>
        Private report__Billing_Breakdown_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Billing_Breakdown__Lon. Its target raises the __Lon Completed
        ''' event, with decoded bytes at Results(0).
        ''' </summary>
        Private report__Billing_Breakdown__LonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Billing_Breakdown__Special. It is filled on the first call to
        ''' the overload that takes userState.
        ''' </summary>
        Private report__Billing_Breakdown__SpecialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Billing_Breakdown__Web. The shorter Async overload reaches it
        ''' only through the longer one, which is where the Nothing test is made.
        ''' </summary>
        Private report__Billing_Breakdown__WebOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Billing_800_. The operation's trailing underscore carries into
        ''' this name, just before OperationCompleted.
        ''' </summary>
        Private report__Billing_800_OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Location__Totals. Only report__Location__TotalsAsync with
        ''' userState writes it.
        ''' </summary>
        Private report__Location__TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Tech_Events. Its target method is
        ''' Onreport__Tech_EventsOperationCompleted.
        ''' </summary>
        Private report__Tech_EventsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Tech_Events_Collect_Call_Info. It is written once and then
        ''' only read.
        ''' </summary>
        Private report__Tech_Events_Collect_Call_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Dispatch_DV. Its completion args carry the returned Er in
        ''' Results(1), next to the string in Results(0).
        ''' </summary>
        Private report__Dispatch_DVOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Dispatch_Hourly. As with Dispatch_DV, Results holds two
        ''' values.
        ''' </summary>
        Private report__Dispatch_HourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Dispatch_CHourly. Its Results layout is the same as
        ''' Dispatch_Hourly's.
        ''' </summary>
        Private report__Dispatch_CHourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Disputes. It is set by report__DisputesAsync with userState.
        ''' </summary>
        Private report__DisputesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for Stored__Parts. It has no report prefix, and its target is
        ''' OnStored__PartsOperationCompleted.
        ''' </summary>
        Private Stored__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for Invoiced__Parts. Its target is OnInvoiced__PartsOperationCompleted.
        ''' </summary>
        Private Invoiced__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for SFA_Analysis__Page1. Its completion delivers a byte array at
        ''' Results(0).
        ''' </summary>
        Private SFA_Analysis__Page1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Marketing. It is separate from the v2 and v3 slots that
        ''' follow.
        ''' </summary>
        Private report__MarketingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Marketing_v2. Its target raises report__Marketing_v2Completed.
        ''' </summary>
        Private report__Marketing_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Marketing_v3. Its completion carries bytes, not a string.
        ''' </summary>
        Private report__Marketing_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Tech_Shift. It is used only by report__Tech_ShiftAsync.
        ''' </summary>
        Private report__Tech_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__TechLS_Shift. Note the LS inside the name: it is separate from
        ''' report__LS_Shift_v2's slot.
        ''' </summary>
        Private report__TechLS_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Tech_Shift_v2. It is created lazily, like the others.
        ''' </summary>
        Private report__Tech_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Tech_Shift_v3. Its target is
        ''' Onreport__Tech_Shift_v3OperationCompleted.
        ''' </summary>
        Private report__Tech_Shift_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Tech_Shift__Total. The name has a double underscore before
        ''' Total.
        ''' </summary>
        Private report__Tech_Shift__TotalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__LS_Shift_v2. It is not shared with report__TechLS_Shift.
        ''' </summary>
        Private report__LS_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report_Dispatcher__Request. Its single underscore after report matches
        ''' the operation name.
        ''' </summary>
        Private report_Dispatcher__RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Techc_Request. The v2 and v3 variants each have their own
        ''' slot.
        ''' </summary>
        Private report__Techc_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Techc_Request_v2.
        ''' </summary>
        Private report__Techc_Request_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Techc_Request_v3.
        ''' </summary>
        Private report__Techc_Request_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Techc_Request__Detailed. The double underscore separates it
        ''' from the plain Techc_Request slot.
        ''' </summary>
        Private report__Techc_Request__DetailedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Techc_Request__Detailed_v2.
        ''' </summary>
        Private report__Techc_Request__Detailed_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Techc_Request__Detailed_v3.
        ''' </summary>
        Private report__Techc_Request__Detailed_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CS_Request.
        ''' </summary>
        Private report__CS_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CS_Request__v2. The version suffix follows a double underscore
        ''' here.
        ''' </summary>
        Private report__CS_Request__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CS_Request__v3. Its completion delivers bytes.
        ''' </summary>
        Private report__CS_Request__v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Dts_Request.
        ''' </summary>
        Private report__Dts_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Account_Compare. Its completion delivers a string.
        ''' </summary>
        Private report__Account_CompareOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Account_Compare_v2. Its completion delivers bytes.
        ''' </summary>
        Private report__Account_Compare_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Account_Compare_v3. Its completion delivers bytes.
        ''' </summary>
        Private report__Account_Compare_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Commissions_Request.
        ''' </summary>
        Private report__Commissions_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__paysummary_Request. The lower-case segment is kept in the
        ''' name.
        ''' </summary>
        Private report__paysummary_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CycleTime_Update. Its completion delivers a Boolean at
        ''' Results(0).
        ''' </summary>
        Private report__CycleTime_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CycleTime_Insert. Its completion delivers a Boolean.
        ''' </summary>
        Private report__CycleTime_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CycleTime_Delete. Its completion delivers a Boolean.
        ''' </summary>
        Private report__CycleTime_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CycleTime_Load.
        ''' </summary>
        Private report__CycleTime_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__CycleTime_Request.
        ''' </summary>
        Private report__CycleTime_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Event_Log.
        ''' </summary>
        Private report__Event_LogOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Event_Log__By_Tech_ID. Its completion delivers a
        ''' strucEvent_Log array.
        ''' </summary>
        Private report__Event_Log__By_Tech_IDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Event_Log__By_Tech_ID_2.
        ''' </summary>
        Private report__Event_Log__By_Tech_ID_2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for Event_Log__Tech_Data. It has no report prefix.
        ''' </summary>
        Private Event_Log__Tech_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for Event_Log__By_Tech_ID__E2E. It has no report prefix.
        ''' </summary>
        Private Event_Log__By_Tech_ID__E2EOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Quote_Request.
        ''' </summary>
        Private report__Quote_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Accounting_ToDo_Request.
        ''' </summary>
        Private report__Accounting_ToDo_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__BCM_Detail. Its completion holds the Boolean at Results(0) and
        ''' the returned DataSet at Results(1).
        ''' </summary>
        Private report__BCM_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Excel_Detail. It has the same two-value Results layout as
        ''' BCM_Detail.
        ''' </summary>
        Private report__Excel_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Excel_Detail_PP. Only the operation name separates it from
        ''' Excel_Detail's slot.
        ''' </summary>
        Private report__Excel_Detail_PPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Tax_Request.
        ''' </summary>
        Private report__Tax_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for report__Dispatch_Count_Request, the last operation the class exposes.
        ''' </summary>
        Private report__Dispatch_Count_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials, or when the configured endpoint
        ''' was not local. While it is False, changing Url from a local endpoint to a remote one
        ''' clears default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Takes the endpoint from the application settings. A local endpoint (see
        ''' IsLocalFileSystemWebService) turns on default credentials but leaves them marked as not
        ''' explicit, so a later move to a remote Url undoes it. Any other endpoint marks them
        ''' explicit, and from then on Url changes leave UseDefaultCredentials alone.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so useDefaultCredentialsSetExplicitly is still
            ' False when Url is assigned below. The setter's credential reset can then fire only
            ' if the base Url already names a local endpoint before this assignment.
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below. The settings value must be
            ' an absolute URL, otherwise IsLocalFileSystemWebService throws on the next line and
            ' construction fails.
            Me.Url = My.MySettings.Default.Pulsar_Call_Screen_com_pReports_reports
            ' The test reads back the value just stored, through the getter. For example, a
            ' localhost endpoint on port 5000 takes the first branch, and the same host on port
            ' 443 takes Else.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowing setter, which also sets the flag to
                ' True. The next statement must come after it: in the reverse order the flag would
                ' stay True and the Url setter could never undo the local default.
                Me.UseDefaultCredentials = true
                ' False, not True: default credentials were switched on here because the endpoint
                ' is local, not because a caller asked for them. This leaves the Url setter free
                ' to switch them off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marked explicit even though nothing was set. As a result, moving this client
                ' between non-local endpoints never touches UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: the credential reset runs only when Url is reached through a
        ''' reference typed as reports. Code that holds this object as SoapHttpClientProtocol or
        ''' WebClientProtocol sets the base Url directly and skips the reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The value comes back unchanged, so a reports reference and a base-typed
                ' reference read the same string. Only the setters differ between the two.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three conditions hold: the current
                ' endpoint is local, the caller never set UseDefaultCredentials, and the new
                ' endpoint is not local. MyBase.Url is read before the assignment below, which is
                ' why the test must come first. After the assignment the old endpoint is gone.
                ' AndAlso short-circuits, so the new value is parsed only when the first two
                ' conditions are True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly, so
                    ' useDefaultCredentialsSetExplicitly stays False. Going through
                    ' Me.UseDefaultCredentials would mark the credentials as caller-chosen and
                    ' stop this reset from ever running again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' When the new value was parsed above and is not absolute, the exception has
                ' already been thrown and the base Url keeps its old value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment marks the credentials as chosen by the caller, even one that repeats the
        ''' current value. From then on the Url setter never changes them. Like Url, this shadows
        ''' the base member, so a base-typed reference bypasses the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reading never touches the flag, so only an assignment counts as the caller's
                ' choice.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written on every assignment, even an unchanged one. There is
                ' no early exit.
                MyBase.UseDefaultCredentials = value
                ' The only place that stores False is the constructor's local branch, which runs
                ' before any caller can assign. From here on, the Url setter's test therefore
                ' fails at its second condition for as long as the object lives.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' The Completed events are raised from the private On...OperationCompleted callbacks.
        ''' InvokeAsync delivers them through the synchronization context that was current when the
        ''' call started. A call started on a Windows Forms UI thread therefore runs its handlers on
        ''' that thread. If no handler is attached when a call finishes, its result and any error
        ''' are dropped without notice.
        ''' </summary>
        Public Event report__Dispatch_RankingCompleted As report__Dispatch_RankingCompletedEventHandler
        
        ''' <summary>
        ''' Handlers receive report__Billing_BreakdownCompletedEventArgs. The report string is in
        ''' Results(0), the slot the blocking method returns.
        ''' </summary>
        Public Event report__Billing_BreakdownCompleted As report__Billing_BreakdownCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for _v2 calls, never for the unversioned operation, even though the two have
        ''' the same arguments.
        ''' </summary>
        Public Event report__Billing_Breakdown_v2Completed As report__Billing_Breakdown_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the decoded byte array of report__Billing_Breakdown__Lon in Results(0).
        ''' </summary>
        Public Event report__Billing_Breakdown__LonCompleted As report__Billing_Breakdown__LonCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the byte result of report__Billing_Breakdown__Special in Results(0).
        ''' </summary>
        Public Event report__Billing_Breakdown__SpecialCompleted As report__Billing_Breakdown__SpecialCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string result of report__Billing_Breakdown__Web.
        ''' </summary>
        Public Event report__Billing_Breakdown__WebCompleted As report__Billing_Breakdown__WebCompletedEventHandler
        
        ''' <summary>
        ''' The event name keeps the operation's trailing underscore before Completed.
        ''' </summary>
        Public Event report__Billing_800_Completed As report__Billing_800_CompletedEventHandler
        
        ''' <summary>
        ''' Raised once for each report__Location__TotalsAsync call that ends, provided a handler is
        ''' attached at that moment.
        ''' </summary>
        Public Event report__Location__TotalsCompleted As report__Location__TotalsCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Tech_Events.
        ''' </summary>
        Public Event report__Tech_EventsCompleted As report__Tech_EventsCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Tech_Events_Collect_Call_Info.
        ''' </summary>
        Public Event report__Tech_Events_Collect_Call_InfoCompleted As report__Tech_Events_Collect_Call_InfoCompletedEventHandler
        
        ''' <summary>
        ''' Handlers get two values: the report string in Results(0) and the service's Er in
        ''' Results(1).
        ''' </summary>
        Public Event report__Dispatch_DVCompleted As report__Dispatch_DVCompletedEventHandler
        
        ''' <summary>
        ''' The two-value layout is the same as report__Dispatch_DVCompleted, although Er came first
        ''' in the request.
        ''' </summary>
        Public Event report__Dispatch_HourlyCompleted As report__Dispatch_HourlyCompletedEventHandler
        
        ''' <summary>
        ''' Results(1) holds the returned Er, as for the Hourly event.
        ''' </summary>
        Public Event report__Dispatch_CHourlyCompleted As report__Dispatch_CHourlyCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Disputes.
        ''' </summary>
        Public Event report__DisputesCompleted As report__DisputesCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from Stored__Parts.
        ''' </summary>
        Public Event Stored__PartsCompleted As Stored__PartsCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from Invoiced__Parts.
        ''' </summary>
        Public Event Invoiced__PartsCompleted As Invoiced__PartsCompletedEventHandler
        
        ''' <summary>
        ''' Raised with decoded bytes from SFA_Analysis__Page1.
        ''' </summary>
        Public Event SFA_Analysis__Page1Completed As SFA_Analysis__Page1CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Marketing.
        ''' </summary>
        Public Event report__MarketingCompleted As report__MarketingCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Marketing_v2.
        ''' </summary>
        Public Event report__Marketing_v2Completed As report__Marketing_v2CompletedEventHandler
        
        ''' <summary>
        ''' Unlike the other two Marketing events, Results(0) holds a byte array here.
        ''' </summary>
        Public Event report__Marketing_v3Completed As report__Marketing_v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Tech_Shift.
        ''' </summary>
        Public Event report__Tech_ShiftCompleted As report__Tech_ShiftCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__TechLS_Shift.
        ''' </summary>
        Public Event report__TechLS_ShiftCompleted As report__TechLS_ShiftCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Tech_Shift_v2.
        ''' </summary>
        Public Event report__Tech_Shift_v2Completed As report__Tech_Shift_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Tech_Shift_v3.
        ''' </summary>
        Public Event report__Tech_Shift_v3Completed As report__Tech_Shift_v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Tech_Shift__Total.
        ''' </summary>
        Public Event report__Tech_Shift__TotalCompleted As report__Tech_Shift__TotalCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__LS_Shift_v2.
        ''' </summary>
        Public Event report__LS_Shift_v2Completed As report__LS_Shift_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report_Dispatcher__Request.
        ''' </summary>
        Public Event report_Dispatcher__RequestCompleted As report_Dispatcher__RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Techc_Request.
        ''' </summary>
        Public Event report__Techc_RequestCompleted As report__Techc_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Techc_Request_v2.
        ''' </summary>
        Public Event report__Techc_Request_v2Completed As report__Techc_Request_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Techc_Request_v3.
        ''' </summary>
        Public Event report__Techc_Request_v3Completed As report__Techc_Request_v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Techc_Request__Detailed.
        ''' </summary>
        Public Event report__Techc_Request__DetailedCompleted As report__Techc_Request__DetailedCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Techc_Request__Detailed_v2.
        ''' </summary>
        Public Event report__Techc_Request__Detailed_v2Completed As report__Techc_Request__Detailed_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Techc_Request__Detailed_v3.
        ''' </summary>
        Public Event report__Techc_Request__Detailed_v3Completed As report__Techc_Request__Detailed_v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__CS_Request.
        ''' </summary>
        Public Event report__CS_RequestCompleted As report__CS_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__CS_Request__v2.
        ''' </summary>
        Public Event report__CS_Request__v2Completed As report__CS_Request__v2CompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds bytes for this CS variant, not a string.
        ''' </summary>
        Public Event report__CS_Request__v3Completed As report__CS_Request__v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Dts_Request.
        ''' </summary>
        Public Event report__Dts_RequestCompleted As report__Dts_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Account_Compare.
        ''' </summary>
        Public Event report__Account_CompareCompleted As report__Account_CompareCompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds bytes for this Account_Compare variant.
        ''' </summary>
        Public Event report__Account_Compare_v2Completed As report__Account_Compare_v2CompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds bytes, as for v2.
        ''' </summary>
        Public Event report__Account_Compare_v3Completed As report__Account_Compare_v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Commissions_Request.
        ''' </summary>
        Public Event report__Commissions_RequestCompleted As report__Commissions_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__paysummary_Request.
        ''' </summary>
        Public Event report__paysummary_RequestCompleted As report__paysummary_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds the Boolean from report__CycleTime_Update.
        ''' </summary>
        Public Event report__CycleTime_UpdateCompleted As report__CycleTime_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds the Boolean from report__CycleTime_Insert.
        ''' </summary>
        Public Event report__CycleTime_InsertCompleted As report__CycleTime_InsertCompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds the Boolean from report__CycleTime_Delete.
        ''' </summary>
        Public Event report__CycleTime_DeleteCompleted As report__CycleTime_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__CycleTime_Load.
        ''' </summary>
        Public Event report__CycleTime_LoadCompleted As report__CycleTime_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__CycleTime_Request.
        ''' </summary>
        Public Event report__CycleTime_RequestCompleted As report__CycleTime_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Event_Log.
        ''' </summary>
        Public Event report__Event_LogCompleted As report__Event_LogCompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds a strucEvent_Log array, the only array-of-structure result in this
        ''' class.
        ''' </summary>
        Public Event report__Event_Log__By_Tech_IDCompleted As report__Event_Log__By_Tech_IDCompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds decoded bytes.
        ''' </summary>
        Public Event report__Event_Log__By_Tech_ID_2Completed As report__Event_Log__By_Tech_ID_2CompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds decoded bytes from Event_Log__Tech_Data.
        ''' </summary>
        Public Event Event_Log__Tech_DataCompleted As Event_Log__Tech_DataCompletedEventHandler
        
        ''' <summary>
        ''' Results(0) holds decoded bytes from Event_Log__By_Tech_ID__E2E.
        ''' </summary>
        Public Event Event_Log__By_Tech_ID__E2ECompleted As Event_Log__By_Tech_ID__E2ECompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Quote_Request.
        ''' </summary>
        Public Event report__Quote_RequestCompleted As report__Quote_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Accounting_ToDo_Request.
        ''' </summary>
        Public Event report__Accounting_ToDo_RequestCompleted As report__Accounting_ToDo_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Handlers find the Boolean in Results(0) and the DataSet from the response in Results(1).
        ''' The DataSet passed to the Async call is not updated.
        ''' </summary>
        Public Event report__BCM_DetailCompleted As report__BCM_DetailCompletedEventHandler
        
        ''' <summary>
        ''' The Results layout is the same as report__BCM_DetailCompleted.
        ''' </summary>
        Public Event report__Excel_DetailCompleted As report__Excel_DetailCompletedEventHandler
        
        ''' <summary>
        ''' The Results layout is the same as report__Excel_DetailCompleted.
        ''' </summary>
        Public Event report__Excel_Detail_PPCompleted As report__Excel_Detail_PPCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Tax_Request.
        ''' </summary>
        Public Event report__Tax_RequestCompleted As report__Tax_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised with the string from report__Dispatch_Count_Request.
        ''' </summary>
        Public Event report__Dispatch_Count_RequestCompleted As report__Dispatch_Count_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Invoke looks this method up by the name string passed to it and reads this attribute to
        ''' build the message. The method name, the string given to Invoke and InvokeAsync, and the
        ''' operation named in the action must stay the same, or the call fails at run time rather
        ''' than at compile time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_Ranking", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Ranking(ByVal sCode As String) As String
            ' Arguments go into the array in declaration order, and the wrapped request element
            ' follows that order. Invoke blocks the calling thread until one of four things
            ' happens: the response arrives, a SOAP fault is raised as SoapException, a transport
            ' failure is raised as WebException, or Timeout runs out. Timeout is 100,000 ms unless
            ' changed. On a UI thread the form stops responding for that whole time.
            Dim results() As Object = Me.Invoke("report__Dispatch_Ranking", New Object() {sCode})
            ' results(0) is the return value. Option Strict requires the CType from Object, which
            ' throws InvalidCastException if the response carries a different type.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Completions of overlapping calls started this way carry no
        ''' UserState to tell them apart.
        ''' </summary>
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String)
            ' Delegates to the userState overload, so the callback caching and InvokeAsync live in
            ' one place. Changing the request means editing that overload and the blocking method,
            ' not this one.
            Me.report__Dispatch_RankingAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns once the request has been started, without waiting for the response. userState
        ''' comes back unchanged in the event args' UserState and is also the key CancelAsync uses.
        ''' </summary>
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate is created on the first async call only. Later calls reuse the same
            ' instance.
            If (Me.report__Dispatch_RankingOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the completion raises the event of the
                ' object that started the call. Each reports instance keeps its own delegate.
                Me.report__Dispatch_RankingOperationCompleted = AddressOf Me.Onreport__Dispatch_RankingOperationCompleted
            End If
            ' sCode goes into a fresh one-element array with the same layout the blocking method
            ' sends. The decoded response reaches the callback packed in InvokeCompletedEventArgs.
            Me.InvokeAsync("report__Dispatch_Ranking", New Object() {sCode}, Me.report__Dispatch_RankingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the InvokeAsync call ends, whether it ended with a result, an error or a
        ''' cancellation.
        ''' </summary>
        Private Sub Onreport__Dispatch_RankingOperationCompleted(ByVal arg As Object)
            ' report__Dispatch_RankingCompletedEvent is the hidden field Visual Basic declares to
            ' hold the event's handlers. When it is Nothing no handler is attached, and the event
            ' args are never built.
            If (Not (Me.report__Dispatch_RankingCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync passes to the callback. Its
                ' Results array has the same layout the blocking method reads.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through together with Results. Me is
                ' the sender, so a handler shared by several clients can tell which one finished.
                RaiseEvent report__Dispatch_RankingCompleted(Me, New report__Dispatch_RankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. Five request elements, in this order: sCode, dStart, dEnd, sLoc,
        ''' oIgnore_PrvtDIDs. report__Billing_Breakdown_v2 has the same signature and differs only
        ''' in its operation name and action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' Index 0 is sCode, 1 dStart, 2 dEnd, 3 sLoc, 4 oIgnore_PrvtDIDs. Both dates keep
            ' their time of day: a dStart holding only a day is sent at 00:00:00. Nothing here
            ' stretches dEnd to the end of its day or checks that dStart comes before it.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            ' Only results(0) is read, because this operation has no ByRef parameters and the
            ' response holds one value. If the service returns no string, the caller receives
            ' Nothing and must test for it before calling String methods.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the sixth argument, which selects the userState overload. No other
        ''' work happens here.
        ''' </summary>
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_BreakdownAsync(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            If (Me.report__Billing_BreakdownOperationCompleted Is Nothing) Then
                Me.report__Billing_BreakdownOperationCompleted = AddressOf Me.Onreport__Billing_BreakdownOperationCompleted
            End If
            ' This array must mirror the one in report__Billing_Breakdown. If a parameter is added
            ' on one path only, both still compile, but the two paths then send different requests
            ' for the same operation.
            Me.InvokeAsync("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_BreakdownOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_BreakdownOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_BreakdownCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler test above runs when the call ends, not when it starts. A handler
                ' attached after report__Billing_BreakdownAsync returns but before the response
                ' arrives is still raised.
                RaiseEvent report__Billing_BreakdownCompleted(Me, New report__Billing_BreakdownCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identical signature to report__Billing_Breakdown. Only the operation name decides which
        ''' service behaviour runs, so calling the wrong one still compiles and sends a valid
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' The array matches report__Billing_Breakdown element for element. The name string
            ' alone selects the v2 behaviour on the service.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            ' Uses the same String cast as the unversioned operation, so switching between the two
            ' needs no change in result handling.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            ' Passes Nothing for userState. Use the other overload when the call must later be
            ' cancelled or matched to its completion.
            Me.report__Billing_Breakdown_v2Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            If (Me.report__Billing_Breakdown_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v2OperationCompleted
            End If
            ' InvokeAsync returns once the request is under way. Service faults and transport
            ' failures do not surface here. They arrive through the completion, in the Error
            ' passed to the event args.
            Me.InvokeAsync("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_Breakdown_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new args object is built for each completion, so a handler may keep its
                ' reference after it returns.
                RaiseEvent report__Billing_Breakdown_v2Completed(Me, New report__Billing_Breakdown_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns bytes carried as base64 text (base64Binary) and decoded before they reach the
        ''' caller. Every 3 bytes take 4 characters, so a 1,000-byte result travels as 1,336
        ''' characters (334 groups of 4).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Lon", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Lon(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Four elements: index 0 sCode, 1 dStart, 2 dEnd, 3 sLoc. There is no Boolean flag
            ' here, so the request is one element shorter than report__Billing_Breakdown's.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc})
            ' The array is already decoded from base64 when it reaches this cast.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            ' Passes Nothing as the fifth argument, which moves to the userState overload.
            Me.report__Billing_Breakdown__LonAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__LonOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__LonOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__LonOperationCompleted
            End If
            ' Same four-element array as the blocking method. Handlers get the decoded bytes in
            ' Results(0) and never see base64 text.
            Me.InvokeAsync("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__LonOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__LonOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__LonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A zero-length array and a missing result are different cases. Handlers should
                ' test the array from Results(0) for Nothing before reading its Length.
                RaiseEvent report__Billing_Breakdown__LonCompleted(Me, New report__Billing_Breakdown__LonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iType is sent as an int element after sLoc. The byte result is decoded from base64 as in
        ''' report__Billing_Breakdown__Lon.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Special", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Special(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' iType is index 4 and is sent as an int. Under Option Strict, a Long argument must be
            ' converted explicitly before this call, and values outside -2,147,483,648 to
            ' 2,147,483,647 cannot be passed.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType})
            ' The byte count follows the text length. For example, 8 base64 characters ending in
            ' one '=' decode to 5 bytes: 6 for two full groups, less 1 for the padding.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer)
            ' Passes Nothing for userState, the sixth argument.
            Me.report__Billing_Breakdown__SpecialAsync(sCode, dStart, dEnd, sLoc, iType, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__SpecialOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__SpecialOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__SpecialOperationCompleted
            End If
            ' iType goes in as a boxed Integer, the same type the blocking method sends, so both
            ' paths write the same element.
            Me.InvokeAsync("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType}, Me.report__Billing_Breakdown__SpecialOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__SpecialOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__SpecialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args are report__Billing_Breakdown__SpecialCompletedEventArgs, holding the
                ' bytes in Results(0).
                RaiseEvent report__Billing_Breakdown__SpecialCompleted(Me, New report__Billing_Breakdown__SpecialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as report__Billing_Breakdown__Lon, but the result is a String rather than
        ''' bytes, so the two are not interchangeable for callers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Web", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Web(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Index 0 sCode through index 3 sLoc, with no iType. Adding an element here changes
            ' the wrapped element list the service has to accept.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc})
            ' A String cast, where the __Lon and __Special operations cast to Byte().
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            ' Passes Nothing for userState.
            Me.report__Billing_Breakdown__WebAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__WebOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__WebOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__WebOperationCompleted
            End If
            ' The array repeats the blocking method's order. Keep the two in step when editing.
            Me.InvokeAsync("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__WebOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__WebOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__WebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only while a handler is attached. If none is, the completed string is
                ' dropped.
                RaiseEvent report__Billing_Breakdown__WebCompleted(Me, New report__Billing_Breakdown__WebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The trailing underscore belongs to the operation name and must appear in the Invoke
        ''' string, the action and the callback names alike. s800 is sent as a string after the two
        ''' dates.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_800_", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_800_(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String) As String
            ' s800 sits at index 3, where the neighbouring billing operations carry sLoc. Both are
            ' String, so the compiler will not catch a location passed here by mistake.
            Dim results() As Object = Me.Invoke("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800})
            ' If the service returns no string, the caller gets Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String)
            ' Passes Nothing as userState, which leaves the completion with no token of its own.
            Me.report__Billing_800_Async(sCode, dStart, dEnd, s800, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String, ByVal userState As Object)
            If (Me.report__Billing_800_OperationCompleted Is Nothing) Then
                Me.report__Billing_800_OperationCompleted = AddressOf Me.Onreport__Billing_800_OperationCompleted
            End If
            ' The operation string keeps its trailing underscore. Without it, the name would not
            ' match the method that carries the SOAP attribute.
            Me.InvokeAsync("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800}, Me.report__Billing_800_OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_800_OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_800_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args type name also keeps the underscore, as
                ' report__Billing_800_CompletedEventArgs.
                RaiseEvent report__Billing_800_Completed(Me, New report__Billing_800_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. The request elements are sCode, dStart, dEnd and sLoc, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Location__Totals", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Location__Totals(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Four elements in the order sCode, dStart, dEnd, sLoc. The dates are sent exactly as
            ' given, including any time of day.
            Dim results() As Object = Me.Invoke("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc})
            ' Only results(0) is read, because there is no ByRef parameter.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            ' Passes Nothing for userState.
            Me.report__Location__TotalsAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Location__TotalsOperationCompleted Is Nothing) Then
                Me.report__Location__TotalsOperationCompleted = AddressOf Me.Onreport__Location__TotalsOperationCompleted
            End If
            ' This call returns at once. The totals string comes later, through
            ' report__Location__TotalsCompleted.
            Me.InvokeAsync("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Location__TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Location__TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Location__TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string sits in Results(0) of the new args.
                RaiseEvent report__Location__TotalsCompleted(Me, New report__Location__TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single date, dDate, rather than a range. sTechs travels as one string element,
        ''' and any list it holds is formatted by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Events", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String) As String
            ' Index 0 sCode, 1 dDate, 2 sTechs. dDate carries its time part, so a value taken from
            ' Now sends the current time of day, not midnight.
            Dim results() As Object = Me.Invoke("report__Tech_Events", New Object() {sCode, dDate, sTechs})
            ' A single string result, read from results(0).
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String)
            ' Passes Nothing for userState.
            Me.report__Tech_EventsAsync(sCode, dDate, sTechs, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String, ByVal userState As Object)
            If (Me.report__Tech_EventsOperationCompleted Is Nothing) Then
                Me.report__Tech_EventsOperationCompleted = AddressOf Me.Onreport__Tech_EventsOperationCompleted
            End If
            ' The three-element array matches the blocking method.
            Me.InvokeAsync("report__Tech_Events", New Object() {sCode, dDate, sTechs}, Me.report__Tech_EventsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_EventsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each completion raises report__Tech_EventsCompleted with Me as sender.
                RaiseEvent report__Tech_EventsCompleted(Me, New report__Tech_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sCalls is sent as one string element after sCode. The result is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Events_Collect_Call_Info", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events_Collect_Call_Info(ByVal sCode As String, ByVal sCalls As String) As String
            ' Just two elements, sCode and sCalls. No date goes with this request.
            Dim results() As Object = Me.Invoke("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls})
            ' A string result. Nothing comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String)
            ' Passes Nothing for userState.
            Me.report__Tech_Events_Collect_Call_InfoAsync(sCode, sCalls, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String, ByVal userState As Object)
            If (Me.report__Tech_Events_Collect_Call_InfoOperationCompleted Is Nothing) Then
                Me.report__Tech_Events_Collect_Call_InfoOperationCompleted = AddressOf Me.Onreport__Tech_Events_Collect_Call_InfoOperationCompleted
            End If
            ' The array layout matches the blocking call: sCode at index 0, sCalls at index 1.
            Me.InvokeAsync("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls}, Me.report__Tech_Events_Collect_Call_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Events_Collect_Call_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Events_Collect_Call_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Tech_Events_Collect_Call_InfoCompleted(Me, New report__Tech_Events_Collect_Call_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is ByRef. Its current value is sent as the last request element, and it is then
        ''' replaced from results(1). The results array holds the return value first and the ByRef
        ''' values after it, whatever their position in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_DV", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_DV(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByRef Er As String) As String
            ' Er is index 5 of the request and holds the value Er had at call time. The results
            ' array has length 2: index 0 holds the report string and index 1 the new Er.
            Dim results() As Object = Me.Invoke("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er})
            ' Er is assigned before the return value is cast. If the cast of results(0) throws, Er
            ' has already been overwritten.
            Er = CType(results(1),String)
            ' Casting results(0) last means that a normal return implies both outputs are set: the
            ' caller's Er has already been replaced.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal on the async path, so the caller's variable is never updated. The value the
        ''' service returns for Er is found only in the Results handed to the completion event.
        ''' </summary>
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String)
            ' Er is passed ByVal into the userState overload, so the copy stays local to this
            ' call.
            Me.report__Dispatch_DVAsync(sCode, dStart, dEnd, sLoc, sPerLoc, Er, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String, ByVal userState As Object)
            If (Me.report__Dispatch_DVOperationCompleted Is Nothing) Then
                ' Cached here on the first call. The Er sent can differ on every call, but the
                ' callback stays the same.
                Me.report__Dispatch_DVOperationCompleted = AddressOf Me.Onreport__Dispatch_DVOperationCompleted
            End If
            ' Er is sent with the current value the caller gave. Reading the returned value is up
            ' to the completion handler.
            Me.InvokeAsync("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er}, Me.report__Dispatch_DVOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_DVOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_DVCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find the returned Er in Results(1), next to the string in Results(0).
                ' These are the indexes the blocking method reads.
                RaiseEvent report__Dispatch_DVCompleted(Me, New report__Dispatch_DVCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er comes first in the request, but on return it is still read from results(1).
        ''' results(0) remains the String return value, so the ByRef position in the parameter list
        ''' does not move the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_Hourly", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Hourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Request order: index 0 Er, 1 Data (a Date), 2 sCode, 3 Per_ID, 4 Loc. The element
            ' order in the message follows this array, so Er is written first.
            Dim results() As Object = Me.Invoke("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' Er is set before the return value is cast, as in report__Dispatch_DV.
            Er = CType(results(1),String)
            ' The string result stays in results(0), even though Er came first in the request.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is sent with the request but not written back. The returned Er reaches the caller
        ''' only through the completion event's Results.
        ''' </summary>
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            ' Passes Nothing for userState. Er is sent with the value given.
            Me.report__Dispatch_HourlyAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.report__Dispatch_HourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_HourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_HourlyOperationCompleted
            End If
            ' Same five-element order as the blocking method, with Er at index 0.
            Me.InvokeAsync("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.report__Dispatch_HourlyOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_HourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_HourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(1) holds the returned Er, which is the only way the async path delivers
                ' it.
                RaiseEvent report__Dispatch_HourlyCompleted(Me, New report__Dispatch_HourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same layout as report__Dispatch_Hourly, with Acc_Only added as the last request element.
        ''' Er is again sent first and read back from results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_CHourly", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_CHourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean) As String
            ' Six elements, Er at index 0 and Acc_Only at index 5. A Boolean goes as true or false
            ' in the message.
            Dim results() As Object = Me.Invoke("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only})
            ' results(1) is the first ByRef slot. It holds Er however many inputs come before or
            ' after it.
            Er = CType(results(1),String)
            ' The string return comes from results(0).
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' As with report__Dispatch_HourlyAsync, the caller's Er is never updated on the async
        ''' path.
        ''' </summary>
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean)
            ' Passes Nothing for userState.
            Me.report__Dispatch_CHourlyAsync(Er, Data, sCode, Per_ID, Loc, Acc_Only, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean, ByVal userState As Object)
            If (Me.report__Dispatch_CHourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_CHourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_CHourlyOperationCompleted
            End If
            ' The six-element array matches the blocking method, Er included.
            Me.InvokeAsync("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only}, Me.report__Dispatch_CHourlyOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_CHourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_CHourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args carry both the string and the returned Er.
                RaiseEvent report__Dispatch_CHourlyCompleted(Me, New report__Dispatch_CHourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three request elements: sCode, then the two dates. The result is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Disputes", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Disputes(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Three elements: sCode, dStart, dEnd. There is no location or filter element for this
            ' operation.
            Dim results() As Object = Me.Invoke("report__Disputes", New Object() {sCode, dStart, dEnd})
            ' Only results(0) is read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Passes Nothing for userState.
            Me.report__DisputesAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.report__DisputesOperationCompleted Is Nothing) Then
                Me.report__DisputesOperationCompleted = AddressOf Me.Onreport__DisputesOperationCompleted
            End If
            ' The same three elements as the blocking method.
            Me.InvokeAsync("report__Disputes", New Object() {sCode, dStart, dEnd}, Me.report__DisputesOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__DisputesOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__DisputesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string from the service in Results(0).
                RaiseEvent report__DisputesCompleted(Me, New report__DisputesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oLoc is a Single, sent as a float element. Whole numbers above 16,777,216 (2^24) cannot
        ''' all be held exactly; 16,777,217, for example, is stored as 16,777,216 before it is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Stored__Parts", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Stored__Parts(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' oLoc is index 1 and the dates follow at 2 and 3. An Integer widens to Single without
            ' a cast. For example, 123,456,789 becomes 123,456,792, because near that size float
            ' values are 8 apart.
            Dim results() As Object = Me.Invoke("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd})
            ' A string result, cast from results(0).
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date)
            ' Passes Nothing for userState.
            Me.Stored__PartsAsync(sCode, oLoc, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.Stored__PartsOperationCompleted Is Nothing) Then
                Me.Stored__PartsOperationCompleted = AddressOf Me.OnStored__PartsOperationCompleted
            End If
            ' oLoc goes in as the same Single the blocking path sends, so the precision loss is
            ' the same on both paths.
            Me.InvokeAsync("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd}, Me.Stored__PartsOperationCompleted, userState)
        End Sub
        
        Private Sub OnStored__PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Stored__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with Stored__PartsCompletedEventArgs built from the
                ' InvokeCompletedEventArgs.
                RaiseEvent Stored__PartsCompleted(Me, New Stored__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same layout as Stored__Parts, except that the second element is the String sTech_ID
        ''' instead of a Single.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Invoiced__Parts", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Invoiced__Parts(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' Index 0 sCode, 1 sTech_ID, 2 oStart, 3 oEnd. sTech_ID is a string, so it passes
            ' through as written, with no numeric conversion.
            Dim results() As Object = Me.Invoke("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            ' Passes Nothing for userState.
            Me.Invoiced__PartsAsync(sCode, sTech_ID, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.Invoiced__PartsOperationCompleted Is Nothing) Then
                Me.Invoiced__PartsOperationCompleted = AddressOf Me.OnInvoiced__PartsOperationCompleted
            End If
            ' The array matches the blocking method's order.
            Me.InvokeAsync("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd}, Me.Invoiced__PartsOperationCompleted, userState)
        End Sub
        
        Private Sub OnInvoiced__PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Invoiced__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent Invoiced__PartsCompleted(Me, New Invoiced__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Byte result decoded from base64. The request is sCode and sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SFA_Analysis__Page1", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SFA_Analysis__Page1(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Two string elements. Any structure inside sWhat is up to the caller, because it
            ' travels as one element.
            Dim results() As Object = Me.Invoke("SFA_Analysis__Page1", New Object() {sCode, sWhat})
            ' Decoded bytes. For example, 12 base64 characters with no padding decode to 9 bytes.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.SFA_Analysis__Page1Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.SFA_Analysis__Page1OperationCompleted Is Nothing) Then
                Me.SFA_Analysis__Page1OperationCompleted = AddressOf Me.OnSFA_Analysis__Page1OperationCompleted
            End If
            ' Same two-element array as the blocking method.
            Me.InvokeAsync("SFA_Analysis__Page1", New Object() {sCode, sWhat}, Me.SFA_Analysis__Page1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSFA_Analysis__Page1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SFA_Analysis__Page1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the byte array, not base64 text.
                RaiseEvent SFA_Analysis__Page1Completed(Me, New SFA_Analysis__Page1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. report__Marketing_v2 has the same signature; report__Marketing_v3 takes
        ''' the same request but returns bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing(ByVal sCode As String, ByVal sWhat As String) As String
            ' sCode at index 0, sWhat at index 1.
            Dim results() As Object = Me.Invoke("report__Marketing", New Object() {sCode, sWhat})
            ' A string result. The v3 variant of this request returns bytes instead.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__MarketingAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__MarketingOperationCompleted Is Nothing) Then
                Me.report__MarketingOperationCompleted = AddressOf Me.Onreport__MarketingOperationCompleted
            End If
            ' Both async paths of the Marketing family build this same two-element array.
            Me.InvokeAsync("report__Marketing", New Object() {sCode, sWhat}, Me.report__MarketingOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__MarketingOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__MarketingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__MarketingCompleted(Me, New report__MarketingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and String result as report__Marketing. Only the operation name tells them
        ''' apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing_v2(ByVal sCode As String, ByVal sWhat As String) As String
            ' The same two elements as report__Marketing. Only the name string differs.
            Dim results() As Object = Me.Invoke("report__Marketing_v2", New Object() {sCode, sWhat})
            ' A string result, exactly as in report__Marketing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__Marketing_v2Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Marketing_v2OperationCompleted Is Nothing) Then
                Me.report__Marketing_v2OperationCompleted = AddressOf Me.Onreport__Marketing_v2OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Marketing_v2", New Object() {sCode, sWhat}, Me.report__Marketing_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Marketing_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the v2 string in Results(0).
                RaiseEvent report__Marketing_v2Completed(Me, New report__Marketing_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as the other Marketing operations, but the result is base64-decoded bytes,
        ''' not a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing_v3(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The same two-element request as the other Marketing calls.
            Dim results() As Object = Me.Invoke("report__Marketing_v3", New Object() {sCode, sWhat})
            ' Cast to Byte(). An empty result decodes to a zero-length array, and a missing one
            ' gives Nothing.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__Marketing_v3Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Marketing_v3OperationCompleted Is Nothing) Then
                Me.report__Marketing_v3OperationCompleted = AddressOf Me.Onreport__Marketing_v3OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Marketing_v3", New Object() {sCode, sWhat}, Me.report__Marketing_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Marketing_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds bytes here, unlike the two string-returning Marketing events.
                RaiseEvent report__Marketing_v3Completed(Me, New report__Marketing_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sLoc comes before dStart here, unlike the billing operations. iMod is sent as an int.
        ''' The result is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Index 0 sCode, 1 sLoc, 2 dStart, 3 iMod. Putting a date in sLoc's position would not
            ' compile, because the types differ, but two Strings swapped would.
            Dim results() As Object = Me.Invoke("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            ' Passes Nothing for userState.
            Me.report__Tech_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_ShiftOperationCompleted Is Nothing) Then
                Me.report__Tech_ShiftOperationCompleted = AddressOf Me.Onreport__Tech_ShiftOperationCompleted
            End If
            ' The same four-element order as the blocking method.
            Me.InvokeAsync("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_ShiftOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Tech_ShiftCompleted(Me, New report__Tech_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four request elements and order as report__Tech_Shift.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__TechLS_Shift", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__TechLS_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' sCode, sLoc, dStart, iMod at indexes 0 to 3.
            Dim results() As Object = Me.Invoke("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            ' Passes Nothing for userState.
            Me.report__TechLS_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__TechLS_ShiftOperationCompleted Is Nothing) Then
                Me.report__TechLS_ShiftOperationCompleted = AddressOf Me.Onreport__TechLS_ShiftOperationCompleted
            End If
            ' The array matches the blocking call.
            Me.InvokeAsync("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__TechLS_ShiftOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__TechLS_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__TechLS_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with report__TechLS_ShiftCompletedEventArgs.
                RaiseEvent report__TechLS_ShiftCompleted(Me, New report__TechLS_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as report__Tech_Shift. Only the operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' The same four elements as report__Tech_Shift. The name string chooses the service
            ' behaviour.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            ' Passes Nothing for userState.
            Me.report__Tech_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v2OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v2OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_Shift_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Tech_Shift_v2Completed(Me, New report__Tech_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Ignore_Voids as a fifth element after iMod. Otherwise the layout matches
        ''' report__Tech_Shift_v2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v3(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean) As String
            ' Five elements, with Ignore_Voids at index 4 sent as a Boolean.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean)
            ' Passes Nothing for userState.
            Me.report__Tech_Shift_v3Async(sCode, sLoc, dStart, iMod, Ignore_Voids, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.report__Tech_Shift_v3OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v3OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v3OperationCompleted
            End If
            ' Ignore_Voids keeps its position at index 4 on this path too.
            Me.InvokeAsync("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids}, Me.report__Tech_Shift_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Tech_Shift_v3Completed(Me, New report__Tech_Shift_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a date range: dEnd sits between dStart and iMod, so the positional order differs
        ''' from the other Tech_Shift operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift__Total", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift__Total(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer) As String
            ' Index 0 sCode, 1 sLoc, 2 dStart, 3 dEnd, 4 iMod. The end date is not checked against
            ' the start, and both go out as given.
            Dim results() As Object = Me.Invoke("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer)
            ' Passes Nothing for userState.
            Me.report__Tech_Shift__TotalAsync(sCode, sLoc, dStart, dEnd, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift__TotalOperationCompleted Is Nothing) Then
                Me.report__Tech_Shift__TotalOperationCompleted = AddressOf Me.Onreport__Tech_Shift__TotalOperationCompleted
            End If
            ' The five-element array matches the blocking method.
            Me.InvokeAsync("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod}, Me.report__Tech_Shift__TotalOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift__TotalOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift__TotalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Tech_Shift__TotalCompleted(Me, New report__Tech_Shift__TotalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same layout as report__TechLS_Shift.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__LS_Shift_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__LS_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Four elements in the same order as report__TechLS_Shift.
            Dim results() As Object = Me.Invoke("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            ' Passes Nothing for userState.
            Me.report__LS_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__LS_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__LS_Shift_v2OperationCompleted = AddressOf Me.Onreport__LS_Shift_v2OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__LS_Shift_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__LS_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__LS_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__LS_Shift_v2Completed(Me, New report__LS_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name has a single underscore after report, unlike most others here. sPer
        ''' is sent as a repeated string array element, and Index as an int after it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report_Dispatcher__Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report_Dispatcher__Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer) As String
            ' sPer goes in as one String() object at index 2. It is not spread into separate
            ' arguments. Index follows at index 3.
            Dim results() As Object = Me.Invoke("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer)
            ' Passes Nothing for userState. The array reference is handed on unchanged.
            Me.report_Dispatcher__RequestAsync(sCode, sWhat, sPer, Index, Nothing)
        End Sub
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer, ByVal userState As Object)
            If (Me.report_Dispatcher__RequestOperationCompleted Is Nothing) Then
                Me.report_Dispatcher__RequestOperationCompleted = AddressOf Me.Onreport_Dispatcher__RequestOperationCompleted
            End If
            ' The same String() reference goes into this argument array, because no copy of sPer
            ' is made here.
            Me.InvokeAsync("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index}, Me.report_Dispatcher__RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport_Dispatcher__RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report_Dispatcher__RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report_Dispatcher__RequestCompleted(Me, New report_Dispatcher__RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. The request is sCode and sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two string elements, sCode and sWhat.
            Dim results() As Object = Me.Invoke("report__Techc_Request", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__Techc_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Techc_RequestOperationCompleted Is Nothing) Then
                Me.report__Techc_RequestOperationCompleted = AddressOf Me.Onreport__Techc_RequestOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Techc_Request", New Object() {sCode, sWhat}, Me.report__Techc_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Techc_RequestCompleted(Me, New report__Techc_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds h1 and h2 as string elements after sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            ' Index 0 sCode, 1 sWhat, 2 h1, 3 h2, all strings. Swapping any two compiles without
            ' complaint.
            Dim results() As Object = Me.Invoke("report__Techc_Request_v2", New Object() {sCode, sWhat, h1, h2})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String)
            ' Passes Nothing for userState.
            Me.report__Techc_Request_v2Async(sCode, sWhat, h1, h2, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal userState As Object)
            If (Me.report__Techc_Request_v2OperationCompleted Is Nothing) Then
                Me.report__Techc_Request_v2OperationCompleted = AddressOf Me.Onreport__Techc_Request_v2OperationCompleted
            End If
            ' The same four strings, in the same order.
            Me.InvokeAsync("report__Techc_Request_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Techc_Request_v2Completed(Me, New report__Techc_Request_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as report__Techc_Request_v2, with Public_only added as a final Boolean element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' Public_only is index 4 and is sent as a Boolean after the four strings.
            Dim results() As Object = Me.Invoke("report__Techc_Request_v3", New Object() {sCode, sWhat, h1, h2, Public_only})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean)
            ' Passes Nothing for userState.
            Me.report__Techc_Request_v3Async(sCode, sWhat, h1, h2, Public_only, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean, ByVal userState As Object)
            If (Me.report__Techc_Request_v3OperationCompleted Is Nothing) Then
                Me.report__Techc_Request_v3OperationCompleted = AddressOf Me.Onreport__Techc_Request_v3OperationCompleted
            End If
            ' The same five-element array as the blocking method.
            Me.InvokeAsync("report__Techc_Request_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Techc_Request_v3Completed(Me, New report__Techc_Request_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and result types as report__Techc_Request, under a different operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request__Detailed", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two elements, as in report__Techc_Request. The operation name is the only difference
            ' in the message.
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__DetailedAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__Techc_Request__DetailedAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__DetailedAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Techc_Request__DetailedOperationCompleted Is Nothing) Then
                Me.report__Techc_Request__DetailedOperationCompleted = AddressOf Me.Onreport__Techc_Request__DetailedOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Techc_Request__Detailed", New Object() {sCode, sWhat}, Me.report__Techc_Request__DetailedOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__DetailedOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__DetailedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Techc_Request__DetailedCompleted(Me, New report__Techc_Request__DetailedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as report__Techc_Request_v2, under a different operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request__Detailed_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            ' The four-string layout of the _v2 request, sent under the Detailed name.
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed_v2", New Object() {sCode, sWhat, h1, h2})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__Detailed_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String)
            ' Passes Nothing for userState.
            Me.report__Techc_Request__Detailed_v2Async(sCode, sWhat, h1, h2, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__Detailed_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal userState As Object)
            If (Me.report__Techc_Request__Detailed_v2OperationCompleted Is Nothing) Then
                Me.report__Techc_Request__Detailed_v2OperationCompleted = AddressOf Me.Onreport__Techc_Request__Detailed_v2OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Techc_Request__Detailed_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request__Detailed_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__Detailed_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Techc_Request__Detailed_v2Completed(Me, New report__Techc_Request__Detailed_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as report__Techc_Request_v3, under a different operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request__Detailed_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' The five-element layout, ending with the Boolean Public_only.
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed_v3", New Object() {sCode, sWhat, h1, h2, Public_only})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__Detailed_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean)
            ' Passes Nothing for userState.
            Me.report__Techc_Request__Detailed_v3Async(sCode, sWhat, h1, h2, Public_only, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__Detailed_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean, ByVal userState As Object)
            If (Me.report__Techc_Request__Detailed_v3OperationCompleted Is Nothing) Then
                Me.report__Techc_Request__Detailed_v3OperationCompleted = AddressOf Me.Onreport__Techc_Request__Detailed_v3OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Techc_Request__Detailed_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request__Detailed_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__Detailed_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Techc_Request__Detailed_v3Completed(Me, New report__Techc_Request__Detailed_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. The request is sCode, sWhat and sType, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' Index 0 sCode, 1 sWhat, 2 sType, all strings.
            Dim results() As Object = Me.Invoke("report__CS_Request", New Object() {sCode, sWhat, sType})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            ' Passes Nothing for userState.
            Me.report__CS_RequestAsync(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_RequestOperationCompleted Is Nothing) Then
                Me.report__CS_RequestOperationCompleted = AddressOf Me.Onreport__CS_RequestOperationCompleted
            End If
            ' The same three elements as the blocking method.
            Me.InvokeAsync("report__CS_Request", New Object() {sCode, sWhat, sType}, Me.report__CS_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__CS_RequestCompleted(Me, New report__CS_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as report__CS_Request. Note the double underscore before v2 in the
        ''' operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request__v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v2(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' The same three strings as report__CS_Request, under the name with a double
            ' underscore.
            Dim results() As Object = Me.Invoke("report__CS_Request__v2", New Object() {sCode, sWhat, sType})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            ' Passes Nothing for userState.
            Me.report__CS_Request__v2Async(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_Request__v2OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v2OperationCompleted = AddressOf Me.Onreport__CS_Request__v2OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__CS_Request__v2", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_Request__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_Request__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__CS_Request__v2Completed(Me, New report__CS_Request__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as report__CS_Request, but the result is base64-decoded bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request__v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v3(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The same three-string request as the other CS operations.
            Dim results() As Object = Me.Invoke("report__CS_Request__v3", New Object() {sCode, sWhat, sType})
            ' Cast to Byte(). For example, 4 base64 characters ending in '==' decode to a single
            ' byte.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            ' Passes Nothing for userState.
            Me.report__CS_Request__v3Async(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_Request__v3OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v3OperationCompleted = AddressOf Me.Onreport__CS_Request__v3OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__CS_Request__v3", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_Request__v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_Request__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds bytes.
                RaiseEvent report__CS_Request__v3Completed(Me, New report__CS_Request__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. The request is sCode and sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dts_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dts_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two string elements, sCode and sWhat.
            Dim results() As Object = Me.Invoke("report__Dts_Request", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__Dts_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Dts_RequestOperationCompleted Is Nothing) Then
                Me.report__Dts_RequestOperationCompleted = AddressOf Me.Onreport__Dts_RequestOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Dts_Request", New Object() {sCode, sWhat}, Me.report__Dts_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dts_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dts_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Dts_RequestCompleted(Me, New report__Dts_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. oProjected is sent as a Boolean after sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As String
            ' oProjected is index 2 and is sent as a Boolean.
            Dim results() As Object = Me.Invoke("report__Account_Compare", New Object() {sCode, sWhat, oProjected})
            ' A string result. The v2 and v3 variants return bytes instead.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            ' Passes Nothing for userState.
            Me.report__Account_CompareAsync(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_CompareOperationCompleted Is Nothing) Then
                Me.report__Account_CompareOperationCompleted = AddressOf Me.Onreport__Account_CompareOperationCompleted
            End If
            ' The same three-element array.
            Me.InvokeAsync("report__Account_Compare", New Object() {sCode, sWhat, oProjected}, Me.report__Account_CompareOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_CompareOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_CompareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Account_CompareCompleted(Me, New report__Account_CompareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as report__Account_Compare, but the result is bytes.
        ''' report__Account_Compare_v3 has the identical signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v2(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The same three elements as report__Account_Compare.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected})
            ' Cast to Byte(). A response with no bytes decodes to a zero-length array, which is
            ' not Nothing.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            ' Passes Nothing for userState.
            Me.report__Account_Compare_v2Async(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_Compare_v2OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v2OperationCompleted = AddressOf Me.Onreport__Account_Compare_v2OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_Compare_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_Compare_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds bytes.
                RaiseEvent report__Account_Compare_v2Completed(Me, New report__Account_Compare_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identical signature to report__Account_Compare_v2. Only the operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v3(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The same three elements. Only the name string separates this call from v2.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected})
            ' Cast to Byte(), as in v2.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            ' Passes Nothing for userState.
            Me.report__Account_Compare_v3Async(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_Compare_v3OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v3OperationCompleted = AddressOf Me.Onreport__Account_Compare_v3OperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_Compare_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_Compare_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds bytes.
                RaiseEvent report__Account_Compare_v3Completed(Me, New report__Account_Compare_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sPayroll is sent as a string after sWhat. The result is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Commissions_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Commissions_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String) As String
            ' Index 0 sCode, 1 sWhat, 2 sPayroll, all strings.
            Dim results() As Object = Me.Invoke("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String)
            ' Passes Nothing for userState.
            Me.report__Commissions_RequestAsync(sCode, sWhat, sPayroll, Nothing)
        End Sub
        
        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String, ByVal userState As Object)
            If (Me.report__Commissions_RequestOperationCompleted Is Nothing) Then
                Me.report__Commissions_RequestOperationCompleted = AddressOf Me.Onreport__Commissions_RequestOperationCompleted
            End If
            ' The same three strings, in the same order.
            Me.InvokeAsync("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll}, Me.report__Commissions_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Commissions_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Commissions_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Commissions_RequestCompleted(Me, New report__Commissions_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The lower-case "paysummary" is part of the operation name and must match exactly in
        ''' every string that refers to it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__paysummary_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__paysummary_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two string elements. The name string keeps its lower-case segment.
            Dim results() As Object = Me.Invoke("report__paysummary_Request", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__paysummary_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__paysummary_RequestOperationCompleted Is Nothing) Then
                Me.report__paysummary_RequestOperationCompleted = AddressOf Me.Onreport__paysummary_RequestOperationCompleted
            End If
            ' The name here must match the blocking method's exactly, case included.
            Me.InvokeAsync("report__paysummary_Request", New Object() {sCode, sWhat}, Me.report__paysummary_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__paysummary_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__paysummary_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__paysummary_RequestCompleted(Me, New report__paysummary_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lCallID and iAmt are both Long and are sent as long elements. The Boolean result is
        ''' results(0), cast with CType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Update(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' Index 0 sCode, 1 lCallID, 2 iAmt, 3 sWho, 4 oWhen. An Integer call ID widens to Long
            ' without a cast, and values up to 9,223,372,036,854,775,807 are accepted.
            Dim results() As Object = Me.Invoke("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' Option Strict requires the CType from Object. A response carrying another type
            ' throws InvalidCastException here.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            ' Passes Nothing for userState.
            Me.report__CycleTime_UpdateAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_UpdateOperationCompleted Is Nothing) Then
                Me.report__CycleTime_UpdateOperationCompleted = AddressOf Me.Onreport__CycleTime_UpdateOperationCompleted
            End If
            ' The same five elements, with lCallID and iAmt still Long.
            Me.InvokeAsync("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the Boolean.
                RaiseEvent report__CycleTime_UpdateCompleted(Me, New report__CycleTime_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and Boolean result as report__CycleTime_Update.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' The same five elements as report__CycleTime_Update, sent under the Insert name.
            Dim results() As Object = Me.Invoke("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' Boolean result cast the same way as in report__CycleTime_Update.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            ' Passes Nothing for userState.
            Me.report__CycleTime_InsertAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_InsertOperationCompleted Is Nothing) Then
                Me.report__CycleTime_InsertOperationCompleted = AddressOf Me.Onreport__CycleTime_InsertOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_InsertOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the Boolean.
                RaiseEvent report__CycleTime_InsertCompleted(Me, New report__CycleTime_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and lCallID. The result is a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Delete", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Delete(ByVal sCode As String, ByVal lCallID As Long) As Boolean
            ' Two elements only: sCode and the Long lCallID.
            Dim results() As Object = Me.Invoke("report__CycleTime_Delete", New Object() {sCode, lCallID})
            ' Boolean result cast the same way as in report__CycleTime_Update.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long)
            ' Passes Nothing for userState.
            Me.report__CycleTime_DeleteAsync(sCode, lCallID, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            If (Me.report__CycleTime_DeleteOperationCompleted Is Nothing) Then
                Me.report__CycleTime_DeleteOperationCompleted = AddressOf Me.Onreport__CycleTime_DeleteOperationCompleted
            End If
            ' The same two-element array.
            Me.InvokeAsync("report__CycleTime_Delete", New Object() {sCode, lCallID}, Me.report__CycleTime_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the Boolean. If results(0) were Nothing, CType would give
                ' False, so a False alone does not show what the service answered.
                RaiseEvent report__CycleTime_DeleteCompleted(Me, New report__CycleTime_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. The request is sCode and sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Load(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two string elements.
            Dim results() As Object = Me.Invoke("report__CycleTime_Load", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__CycleTime_LoadAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_LoadOperationCompleted Is Nothing) Then
                Me.report__CycleTime_LoadOperationCompleted = AddressOf Me.Onreport__CycleTime_LoadOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__CycleTime_Load", New Object() {sCode, sWhat}, Me.report__CycleTime_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__CycleTime_LoadCompleted(Me, New report__CycleTime_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as report__CycleTime_Load, under a different operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' The same two elements as report__CycleTime_Load.
            Dim results() As Object = Me.Invoke("report__CycleTime_Request", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__CycleTime_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_RequestOperationCompleted Is Nothing) Then
                Me.report__CycleTime_RequestOperationCompleted = AddressOf Me.Onreport__CycleTime_RequestOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__CycleTime_Request", New Object() {sCode, sWhat}, Me.report__CycleTime_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__CycleTime_RequestCompleted(Me, New report__CycleTime_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Call_ID is a Long, sent as a long element. The result is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Event_Log", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log(ByVal sCode As String, ByVal Call_ID As Long) As String
            ' Call_ID is index 1 as a Long. An Integer variable passes without a cast.
            Dim results() As Object = Me.Invoke("report__Event_Log", New Object() {sCode, Call_ID})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long)
            ' Passes Nothing for userState.
            Me.report__Event_LogAsync(sCode, Call_ID, Nothing)
        End Sub
        
        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            If (Me.report__Event_LogOperationCompleted Is Nothing) Then
                Me.report__Event_LogOperationCompleted = AddressOf Me.Onreport__Event_LogOperationCompleted
            End If
            ' The same two-element array.
            Me.InvokeAsync("report__Event_Log", New Object() {sCode, Call_ID}, Me.report__Event_LogOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_LogOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_LogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Event_LogCompleted(Me, New report__Event_LogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array of strucEvent_Log. The array items are declared not nullable, so no nil
        ''' entries are expected in the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Event_Log__By_Tech_ID", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucEvent_Log()
            ' Index 0 sCode, 1 Tech_ID, 2 oStart, 3 oEnd.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd})
            ' Option Strict requires the CType to the array type. It throws InvalidCastException
            ' if results(0) holds anything else.
            Return CType(results(0),strucEvent_Log())
        End Function
        
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            ' Passes Nothing for userState.
            Me.report__Event_Log__By_Tech_IDAsync(sCode, Tech_ID, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.report__Event_Log__By_Tech_IDOperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_IDOperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_IDOperationCompleted
            End If
            ' The same four-element array.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd}, Me.report__Event_Log__By_Tech_IDOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_Log__By_Tech_IDOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_IDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the strucEvent_Log array. A handler must test it for Nothing
                ' before it loops.
                RaiseEvent report__Event_Log__By_Tech_IDCompleted(Me, New report__Event_Log__By_Tech_IDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Gap_Time is sent as an int and Gap_Time__IncludeQuotes as a Boolean, after the two
        ''' dates. The result is base64-decoded bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Event_Log__By_Tech_ID_2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID_2(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Six elements: Gap_Time is index 4 as an int and Gap_Time__IncludeQuotes is index 5
            ' as a Boolean.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            ' Cast to Byte(). For example, 16 base64 characters with no padding decode to 12
            ' bytes.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            ' Passes Nothing for userState.
            Me.report__Event_Log__By_Tech_ID_2Async(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            If (Me.report__Event_Log__By_Tech_ID_2OperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_ID_2OperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_ID_2OperationCompleted
            End If
            ' The same six-element array as the blocking method.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.report__Event_Log__By_Tech_ID_2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_Log__By_Tech_ID_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_ID_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds bytes.
                RaiseEvent report__Event_Log__By_Tech_ID_2Completed(Me, New report__Event_Log__By_Tech_ID_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ignore_Voids is sent as the final Boolean element. The result is bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Event_Log__Tech_Data", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__Tech_Data(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Five elements, with the Boolean Ignore_Voids last at index 4.
            Dim results() As Object = Me.Invoke("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids})
            ' Cast to Byte().
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean)
            ' Passes Nothing for userState.
            Me.Event_Log__Tech_DataAsync(sCode, Tech_ID, oStart, oEnd, Ignore_Voids, Nothing)
        End Sub
        
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.Event_Log__Tech_DataOperationCompleted Is Nothing) Then
                Me.Event_Log__Tech_DataOperationCompleted = AddressOf Me.OnEvent_Log__Tech_DataOperationCompleted
            End If
            ' The same five-element array.
            Me.InvokeAsync("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids}, Me.Event_Log__Tech_DataOperationCompleted, userState)
        End Sub
        
        Private Sub OnEvent_Log__Tech_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__Tech_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds bytes.
                RaiseEvent Event_Log__Tech_DataCompleted(Me, New Event_Log__Tech_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six request elements and byte result as report__Event_Log__By_Tech_ID_2. Only the
        ''' operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Event_Log__By_Tech_ID__E2E", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__By_Tech_ID__E2E(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The same six elements as report__Event_Log__By_Tech_ID_2, under another name string.
            Dim results() As Object = Me.Invoke("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            ' Cast to Byte().
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            ' Passes Nothing for userState.
            Me.Event_Log__By_Tech_ID__E2EAsync(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            If (Me.Event_Log__By_Tech_ID__E2EOperationCompleted Is Nothing) Then
                Me.Event_Log__By_Tech_ID__E2EOperationCompleted = AddressOf Me.OnEvent_Log__By_Tech_ID__E2EOperationCompleted
            End If
            ' The same six-element array.
            Me.InvokeAsync("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.Event_Log__By_Tech_ID__E2EOperationCompleted, userState)
        End Sub
        
        Private Sub OnEvent_Log__By_Tech_ID__E2EOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__By_Tech_ID__E2ECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds bytes.
                RaiseEvent Event_Log__By_Tech_ID__E2ECompleted(Me, New Event_Log__By_Tech_ID__E2ECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. The request is sCode and sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Quote_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Quote_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two string elements.
            Dim results() As Object = Me.Invoke("report__Quote_Request", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__Quote_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Quote_RequestOperationCompleted Is Nothing) Then
                Me.report__Quote_RequestOperationCompleted = AddressOf Me.Onreport__Quote_RequestOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Quote_Request", New Object() {sCode, sWhat}, Me.report__Quote_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Quote_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Quote_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Quote_RequestCompleted(Me, New report__Quote_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four-element layout as report__Location__Totals: sCode, dStart, dEnd, sLoc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Accounting_ToDo_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Accounting_ToDo_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Index 0 sCode, 1 dStart, 2 dEnd, 3 sLoc.
            Dim results() As Object = Me.Invoke("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            ' Passes Nothing for userState.
            Me.report__Accounting_ToDo_RequestAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Accounting_ToDo_RequestOperationCompleted Is Nothing) Then
                Me.report__Accounting_ToDo_RequestOperationCompleted = AddressOf Me.Onreport__Accounting_ToDo_RequestOperationCompleted
            End If
            ' The same four-element array.
            Me.InvokeAsync("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Accounting_ToDo_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Accounting_ToDo_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Accounting_ToDo_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Accounting_ToDo_RequestCompleted(Me, New report__Accounting_ToDo_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet o is ByRef. It is serialized into the request and then replaced by the
        ''' DataSet in results(1). The caller's variable ends up pointing at the object taken from
        ''' the response, and the DataSet originally passed in is not filled in place. The Boolean
        ''' return is results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__BCM_Detail", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__BCM_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String) As Boolean
            ' o is index 1 of the request. d1 and d2 are Dates at 2 and 3, and Skill_Set is a
            ' string at 4.
            Dim results() As Object = Me.Invoke("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set})
            ' o is reassigned before the Boolean is cast. If that cast throws, the caller's
            ' reference has already been replaced.
            o = CType(results(1),System.Data.DataSet)
            ' results(0) holds the Boolean. It would be False if it were Nothing, as with the
            ' other Boolean casts.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' o is ByVal here. The caller's variable keeps the DataSet it passed, and the returned
        ''' DataSet is available only in the completion event's Results.
        ''' </summary>
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String)
            ' Passes Nothing for userState. The DataSet reference o is handed on ByVal.
            Me.report__BCM_DetailAsync(sCode, o, d1, d2, Skill_Set, Nothing)
        End Sub
        
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String, ByVal userState As Object)
            If (Me.report__BCM_DetailOperationCompleted Is Nothing) Then
                ' Cached once. The DataSet sent can differ on every call.
                Me.report__BCM_DetailOperationCompleted = AddressOf Me.Onreport__BCM_DetailOperationCompleted
            End If
            ' The DataSet o passed here is serialized into the request when InvokeAsync starts.
            Me.InvokeAsync("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set}, Me.report__BCM_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__BCM_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__BCM_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(1) holds the DataSet from the response. It is the only way this async
                ' path returns it.
                RaiseEvent report__BCM_DetailCompleted(Me, New report__BCM_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same in-and-out DataSet handling as report__BCM_Detail, without Skill_Set. After the
        ''' call o refers to the DataSet from results(1), and the Boolean return is results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Excel_Detail", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' o at index 1, then the Dates d1 and d2 at indexes 2 and 3.
            Dim results() As Object = Me.Invoke("report__Excel_Detail", New Object() {sCode, o, d1, d2})
            ' Replaces the caller's reference with the DataSet from results(1), before the Boolean
            ' is read.
            o = CType(results(1),System.Data.DataSet)
            ' A Boolean result from results(0).
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The caller's DataSet reference is not replaced on the async path. The returned DataSet
        ''' arrives only in the completion event's Results.
        ''' </summary>
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            ' Passes Nothing for userState.
            Me.report__Excel_DetailAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_DetailOperationCompleted Is Nothing) Then
                Me.report__Excel_DetailOperationCompleted = AddressOf Me.Onreport__Excel_DetailOperationCompleted
            End If
            ' The same four-element array as the blocking method.
            Me.InvokeAsync("report__Excel_Detail", New Object() {sCode, o, d1, d2}, Me.report__Excel_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the Boolean and Results(1) the DataSet.
                RaiseEvent report__Excel_DetailCompleted(Me, New report__Excel_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and result layout as report__Excel_Detail. Only the operation name and SOAP
        ''' action differ, so the two cannot be told apart by signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Excel_Detail_PP", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail_PP(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' The same four elements as report__Excel_Detail.
            Dim results() As Object = Me.Invoke("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2})
            ' The caller's reference is replaced, as in report__Excel_Detail.
            o = CType(results(1),System.Data.DataSet)
            ' A Boolean result from results(0).
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' As with report__Excel_DetailAsync, the returned DataSet arrives only through the
        ''' completion event.
        ''' </summary>
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            ' Passes Nothing for userState.
            Me.report__Excel_Detail_PPAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_Detail_PPOperationCompleted Is Nothing) Then
                Me.report__Excel_Detail_PPOperationCompleted = AddressOf Me.Onreport__Excel_Detail_PPOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2}, Me.report__Excel_Detail_PPOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_Detail_PPOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_Detail_PPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the Boolean and Results(1) the DataSet.
                RaiseEvent report__Excel_Detail_PPCompleted(Me, New report__Excel_Detail_PPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String result. The request is sCode and sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tax_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tax_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two string elements.
            Dim results() As Object = Me.Invoke("report__Tax_Request", New Object() {sCode, sWhat})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing for userState.
            Me.report__Tax_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Tax_RequestOperationCompleted Is Nothing) Then
                Me.report__Tax_RequestOperationCompleted = AddressOf Me.Onreport__Tax_RequestOperationCompleted
            End If
            ' The same array as the blocking method.
            Me.InvokeAsync("report__Tax_Request", New Object() {sCode, sWhat}, Me.report__Tax_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tax_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tax_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Tax_RequestCompleted(Me, New report__Tax_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six request elements: sCode, then dStart and dEnd, then sCenter, then dOStart and dOEnd.
        ''' Nothing here checks that either pair is in order; the dates travel exactly as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_Count_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Count_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date) As String
            ' Index 0 sCode, 1 dStart, 2 dEnd, 3 sCenter, 4 dOStart, 5 dOEnd. Four Dates in a row
            ' means a swapped pair still compiles.
            Dim results() As Object = Me.Invoke("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd})
            ' A string result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date)
            ' Passes Nothing for userState.
            Me.report__Dispatch_Count_RequestAsync(sCode, dStart, dEnd, sCenter, dOStart, dOEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date, ByVal userState As Object)
            If (Me.report__Dispatch_Count_RequestOperationCompleted Is Nothing) Then
                Me.report__Dispatch_Count_RequestOperationCompleted = AddressOf Me.Onreport__Dispatch_Count_RequestOperationCompleted
            End If
            ' The same six-element array as the blocking method.
            Me.InvokeAsync("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd}, Me.report__Dispatch_Count_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_Count_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_Count_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the string in Results(0).
                RaiseEvent report__Dispatch_Count_RequestCompleted(Me, New report__Dispatch_Count_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Makes the base CancelAsync callable from outside. userState must be the same object that
        ''' was passed to the ...Async call. That call's Completed event then arrives with Cancelled
        ''' set to True. Calls made through the blocking methods are not affected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards the token unchanged. A base-typed reference reaches this same base method
            ' directly, so the behaviour is the same either way.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local. Only the host name localhost counts,
        ''' compared without regard to case, and only on port 1024 or above. A localhost URL on port
        ''' 8080 gives True. The same host on the default HTTP port 80 gives False, and so does a
        ''' numeric loopback address on any port.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance itself, returns False before any Uri is built.
            ' The Is test compares references, so only those exact instances stop here. Any other
            ' string goes on to the Uri constructor below.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' No Uri is parsed on this path, so a Url of Nothing counts as remote in both the
                ' constructor and the setter.
                Return false
            End If
            ' An absolute URL is required here. Relative or malformed text makes the Uri
            ' constructor throw UriFormatException, which propagates out of the constructor or the
            ' Url setter that called this function.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When the URL gives no port, Port is the scheme default: 80 for http, 443 for https.
            ' A localhost URL with no port therefore fails the 1024 test and is treated as remote.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both tests must pass. A localhost URL on port 1024 returns True here, and the
                ' same URL on port 1023 falls through to False.
                Return true
            End If
            ' With False, the constructor marks the credentials explicit, and the Url setter's
            ' reset condition fails.
            Return false
        End Function
    End Class
    
End Namespace
