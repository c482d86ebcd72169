Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.pReports.B
    
    ''' <summary>
    ''' SOAP client for the reports service. All operations share one binding, reportsSoap, and one
    ''' XML namespace. Each operation has three parts: a blocking function that calls Invoke, Async
    ''' overloads that call InvokeAsync, and a private handler that turns the base class's
    ''' completion into a typed event. An instance holds one Url and one credential setting for
    ''' every call made through it. DebuggerStepThrough makes the debugger step over these members.
    ''' DesignerCategory("code") makes the IDE open this file as code instead of a component
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="reportsSoap", [Namespace]:="http://reports.example/pulsar/actions/")>  _
    Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback per operation. It stays Nothing until the first Async call of that
        ''' operation creates it, and every later Async call of the same operation reuses it.
        ''' Concurrent calls are told apart by their userState, not by the callback.
        ''' </summary>
        Private report__Dispatch_RankingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Assigned only inside the userState overload of report__Billing_BreakdownAsync, and only
        ''' to Onreport__Billing_BreakdownOperationCompleted. That handler is the sole place
        ''' report__Billing_BreakdownCompleted is raised.
        ''' </summary>
        Private report__Billing_BreakdownOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept separate from the plain billing field. That separation is what sends v2 completions
        ''' to report__Billing_Breakdown_v2Completed and never to the plain billing event.
        ''' </summary>
        Private report__Billing_Breakdown_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The handler this field points at passes on a results array whose index 0 is a Byte
        ''' array, because the Lon call is declared as returning base64Binary.
        ''' </summary>
        Private report__Billing_Breakdown__LonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing until report__Billing_Breakdown__SpecialAsync first runs. The shorter
        ''' overload also reaches that assignment, because it forwards to the userState overload
        ''' with Nothing.
        ''' </summary>
        Private report__Billing_Breakdown__SpecialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes completions of the Web billing call, whose result at index 0 is a String, unlike
        ''' the Lon and Special calls beside it.
        ''' </summary>
        Private report__Billing_Breakdown__WebOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing underscore of the operation name carries into this field name. The field is
        ''' referenced only inside report__Billing_800_Async.
        ''' </summary>
        Private report__Billing_800_OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Points, once set, at Onreport__Location__TotalsOperationCompleted, which wraps a String
        ''' result at index 0.
        ''' </summary>
        Private report__Location__TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by report__Tech_EventsAsync. Every later asynchronous Tech_Events call on this
        ''' instance reuses the delegate the first call stored.
        ''' </summary>
        Private report__Tech_EventsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Created on the first asynchronous Collect_Call_Info call. It is never reset, so the
        ''' delegate lives as long as the proxy instance.
        ''' </summary>
        Private report__Tech_Events_Collect_Call_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its handler passes on a results array with the report String at index 0 and the returned
        ''' Er text at index 1.
        ''' </summary>
        Private report__Dispatch_DVOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same two-slot results layout as the DV call: index 0 is the report and index 1 is Er,
        ''' even though Er is sent first.
        ''' </summary>
        Private report__Dispatch_HourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the CHourly call, whose results also carry Er at index 1 beside the report at
        ''' index 0.
        ''' </summary>
        Private report__Dispatch_CHourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Points at Onreport__DisputesOperationCompleted after the first asynchronous Disputes
        ''' call.
        ''' </summary>
        Private report__DisputesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' No report prefix in the operation name, so the field and handler start with Stored
        ''' directly. The Invoke string uses the same spelling.
        ''' </summary>
        Private Stored__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes Invoiced__Parts completions. Sharing one delegate across calls is harmless
        ''' because each call's userState travels separately.
        ''' </summary>
        Private Invoiced__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The handler it points at passes on a Byte array result from SFA_Analysis__Page1.
        ''' </summary>
        Private SFA_Analysis__Page1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' First of three marketing callbacks. Each marketing variant has its own field, so a
        ''' completion is never raised on a sibling's event.
        ''' </summary>
        Private report__MarketingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves only report__Marketing_v2Async. The String result at index 0 has the same shape
        ''' as the plain marketing call's.
        ''' </summary>
        Private report__Marketing_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The v3 marketing call returns bytes, so the results its handler passes on hold a Byte
        ''' array at index 0.
        ''' </summary>
        Private report__Marketing_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves report__Tech_ShiftAsync. Created lazily like every other callback field in this
        ''' class.
        ''' </summary>
        Private report__Tech_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from the Tech_Shift field even though the two signatures are identical. Only
        ''' the field, handler and action name differ.
        ''' </summary>
        Private report__TechLS_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes v2 shift completions to report__Tech_Shift_v2Completed.
        ''' </summary>
        Private report__Tech_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes v3 shift completions, which carry the extra Ignore_Voids input but still a String
        ''' result.
        ''' </summary>
        Private report__Tech_Shift_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the shift-total call, the only shift variant that sends an end date.
        ''' </summary>
        Private report__Tech_Shift__TotalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes LS shift v2 completions to their own event.
        ''' </summary>
        Private report__LS_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Note the single underscore after report in this name. It must match the handler name
        ''' used in report_Dispatcher__RequestAsync.
        ''' </summary>
        Private report_Dispatcher__RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' First of six Techc callbacks. Each one is tied to exactly one Techc action.
        ''' </summary>
        Private report__Techc_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the four-element Techc v2 call.
        ''' </summary>
        Private report__Techc_Request_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the five-element Techc v3 call, which adds Public_only.
        ''' </summary>
        Private report__Techc_Request_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the Detailed Techc call, whose inputs match the plain Techc call.
        ''' </summary>
        Private report__Techc_Request__DetailedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the Detailed v2 call, whose inputs match Techc v2.
        ''' </summary>
        Private report__Techc_Request__Detailed_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the Detailed v3 call, whose inputs match Techc v3.
        ''' </summary>
        Private report__Techc_Request__Detailed_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes the plain CS request. Its String result sits at index 0.
        ''' </summary>
        Private report__CS_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The double underscore before v2 carries through to this field name.
        ''' </summary>
        Private report__CS_Request__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The CS v3 call returns bytes, so its handler passes on a Byte array at index 0.
        ''' </summary>
        Private report__CS_Request__v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves report__Dts_RequestAsync only.
        ''' </summary>
        Private report__Dts_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes account-compare completions that carry a String result.
        ''' </summary>
        Private report__Account_CompareOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The v2 account comparison returns bytes, so the results type differs from the plain call
        ''' although the inputs match.
        ''' </summary>
        Private report__Account_Compare_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The v3 account comparison also returns bytes, on its own action.
        ''' </summary>
        Private report__Account_Compare_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves report__Commissions_RequestAsync only.
        ''' </summary>
        Private report__Commissions_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lowercase paysummary in this name matches the operation name exactly.
        ''' </summary>
        Private report__paysummary_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its handler passes on a Boolean result at index 0. Any subscriber must read a Boolean
        ''' there, not a String.
        ''' </summary>
        Private report__CycleTime_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the insert call, whose Boolean result has the same shape as the update call's.
        ''' </summary>
        Private report__CycleTime_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the delete call, which sends only two elements and returns a Boolean.
        ''' </summary>
        Private report__CycleTime_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the CycleTime load call, which returns a String despite the Boolean calls around
        ''' it.
        ''' </summary>
        Private report__CycleTime_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the CycleTime request call, which returns a String.
        ''' </summary>
        Private report__CycleTime_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the single-call event log lookup keyed by a Long.
        ''' </summary>
        Private report__Event_LogOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its handler passes on an array of strucEvent_Log at index 0, the only typed-array result
        ''' in this class.
        ''' </summary>
        Private report__Event_Log__By_Tech_IDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the second By_Tech_ID call, which returns bytes and takes gap settings.
        ''' </summary>
        Private report__Event_Log__By_Tech_ID_2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves Event_Log__Tech_Data. Its name has no report prefix, so the handler name starts
        ''' with OnEvent_Log.
        ''' </summary>
        Private Event_Log__Tech_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the E2E call, whose six inputs mirror report__Event_Log__By_Tech_ID_2.
        ''' </summary>
        Private Event_Log__By_Tech_ID__E2EOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves report__Quote_RequestAsync only.
        ''' </summary>
        Private report__Quote_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the accounting to-do request, which sends a date range and location.
        ''' </summary>
        Private report__Accounting_ToDo_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its handler passes on a Boolean at index 0 and the returned DataSet at index 1.
        ''' </summary>
        Private report__BCM_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same two-slot results as the BCM call: Boolean first, DataSet second.
        ''' </summary>
        Private report__Excel_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the PP variant of the Excel detail call, with the same two-slot results.
        ''' </summary>
        Private report__Excel_Detail_PPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves report__Tax_RequestAsync only.
        ''' </summary>
        Private report__Tax_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the dispatch-count call, the only one that sends two date ranges.
        ''' </summary>
        Private report__Dispatch_Count_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True means UseDefaultCredentials is the caller's choice, or the constructor decided it
        ''' for a non-local endpoint. False means the constructor switched it on automatically
        ''' because the endpoint was local. Only the Url setter reads it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the endpoint before deciding credentials, because the decision depends on the URL.
        ''' The assignment goes through the shadowing Url setter. The base URL is still unset at
        ''' that point, and the helper treats an unset URL as not local, so the setter's
        ''' local-to-remote check cannot fire during construction.
        ''' </summary>
        Public Sub New()
            ' Visual Basic requires the base constructor call as the first statement. No property
            ' of SoapHttpClientProtocol may be touched before it.
            MyBase.New
            ' A settings value that is not an absolute URI makes the System.Uri constructor inside
            ' IsLocalFileSystemWebService throw. Constructing the proxy then fails at once instead
            ' of at the first call.
            Me.Url = Global.Pulsar_Call_Screen.My.MySettings.Default.Pulsar_Call_Screen_com_pReports_B_reports
            ' A local endpoint (host localhost, port 1024 or above) gets the current Windows
            ' user's credentials. The flag stays False so that a later move to a remote URL can
            ' turn them back off. Any other endpoint is marked explicit straight away, so Url
            ' changes never alter its credential setting.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowing property, which raises
                ' useDefaultCredentialsSetExplicitly. The next line must come after it to lower
                ' the flag again. In the reverse order the flag would stay True, and the Url
                ' setter would never undo these automatic credentials.
                Me.UseDefaultCredentials = true
                ' With the flag False, both of the first two tests in the Url setter can later
                ' hold. Only then does moving to a remote URL clear the credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A settings URL naming localhost without a port lands here too. Its port is then
                ' the scheme default, such as 80 for http, which is below the 1024 the helper
                ' requires.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving the proxy off a local endpoint can undo the default
        ''' credentials the constructor turned on. Shadows hides the base property rather than
        ''' overriding it. Code that sets Url through a SoapHttpClientProtocol reference reaches the
        ''' base property directly and skips the check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter adds nothing. Only assignments through this shadow pass through the
                ' credential check.
                Return MyBase.Url
            End Get
            Set
                ' AndAlso short-circuits, so value is parsed only when the old URL is local and
                ' the flag is False. Only then can a non-absolute value throw, and the throw
                ' happens before MyBase.Url changes, so the old URL remains. Example: old URL
                ' localhost port 8080, flag False, new remote host: all three tests hold and the
                ' credentials go off. A new URL on localhost port 9090 fails the third test and
                ' the credentials stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so useDefaultCredentialsSetExplicitly
                    ' stays False and the value still counts as automatic. Going through
                    ' Me.UseDefaultCredentials would mark it as the caller's choice. Pointing the
                    ' proxy back at a local URL later does not turn the credentials on again,
                    ' because only the constructor does that.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored after the check, so that the check above still reads the previous URL
                ' from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property to record that the caller chose the credential mode. After any
        ''' assignment here, Url changes never touch the setting again. As with Url, an assignment
        ''' through a base-class reference reaches MyBase directly and the choice is not recorded.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads the base value directly. The constructor path and the Url setter may have
                ' changed it without this shadow recording a choice.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any Boolean is accepted. Assigning the value already held still counts as an
                ' explicit choice, because the flag is raised either way.
                MyBase.UseDefaultCredentials = value
                ' The flag is raised after the base value is stored. Apart from the constructor,
                ' nothing lowers it, so one explicit assignment holds for the rest of this
                ' instance's life, including assignments of False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised only from its matching private completion handler, on the context
        ''' captured when the Async call started. Subscribe before starting the call. A completion
        ''' that finds no subscriber is dropped, together with any error it carries.
        ''' </summary>
        Public Event report__Dispatch_RankingCompleted As report__Dispatch_RankingCompletedEventHandler
        
        ''' <summary>
        ''' Raised by Onreport__Billing_BreakdownOperationCompleted with the results array from
        ''' Invoke's asynchronous form. The String report is at index 0.
        ''' </summary>
        Public Event report__Billing_BreakdownCompleted As report__Billing_BreakdownCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for v2 billing calls. A handler attached to
        ''' report__Billing_BreakdownCompleted does not see these completions.
        ''' </summary>
        Public Event report__Billing_Breakdown_v2Completed As report__Billing_Breakdown_v2CompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0, not text. Handlers must treat it as binary
        ''' data.
        ''' </summary>
        Public Event report__Billing_Breakdown__LonCompleted As report__Billing_Breakdown__LonCompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0, like the Lon event.
        ''' </summary>
        Public Event report__Billing_Breakdown__SpecialCompleted As report__Billing_Breakdown__SpecialCompletedEventHandler
        
        ''' <summary>
        ''' Carries a String at results index 0, although the inputs match the byte-returning Lon
        ''' call.
        ''' </summary>
        Public Event report__Billing_Breakdown__WebCompleted As report__Billing_Breakdown__WebCompletedEventHandler
        
        ''' <summary>
        ''' Raised for the 800 billing call. The trailing underscore is part of the event name.
        ''' </summary>
        Public Event report__Billing_800_Completed As report__Billing_800_CompletedEventHandler
        
        ''' <summary>
        ''' Carries the location totals String at results index 0.
        ''' </summary>
        Public Event report__Location__TotalsCompleted As report__Location__TotalsCompletedEventHandler
        
        ''' <summary>
        ''' Carries the String produced for one dDate and the sTechs list.
        ''' </summary>
        Public Event report__Tech_EventsCompleted As report__Tech_EventsCompletedEventHandler
        
        ''' <summary>
        ''' Carries the String result of the Collect_Call_Info call.
        ''' </summary>
        Public Event report__Tech_Events_Collect_Call_InfoCompleted As report__Tech_Events_Collect_Call_InfoCompletedEventHandler
        
        ''' <summary>
        ''' Results index 0 holds the report and index 1 holds Er, because the Async overloads
        ''' cannot write Er back to the caller.
        ''' </summary>
        Public Event report__Dispatch_DVCompleted As report__Dispatch_DVCompletedEventHandler
        
        ''' <summary>
        ''' Results index 1 holds the returned Er. The variable passed to
        ''' report__Dispatch_HourlyAsync is never updated.
        ''' </summary>
        Public Event report__Dispatch_HourlyCompleted As report__Dispatch_HourlyCompletedEventHandler
        
        ''' <summary>
        ''' Results index 1 holds the returned Er for the CHourly call, beside the report at index
        ''' 0.
        ''' </summary>
        Public Event report__Dispatch_CHourlyCompleted As report__Dispatch_CHourlyCompletedEventHandler
        
        ''' <summary>
        ''' Carries the disputes String at results index 0.
        ''' </summary>
        Public Event report__DisputesCompleted As report__DisputesCompletedEventHandler
        
        ''' <summary>
        ''' Carries the stored-parts String at results index 0.
        ''' </summary>
        Public Event Stored__PartsCompleted As Stored__PartsCompletedEventHandler
        
        ''' <summary>
        ''' Carries the invoiced-parts String at results index 0.
        ''' </summary>
        Public Event Invoiced__PartsCompleted As Invoiced__PartsCompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0.
        ''' </summary>
        Public Event SFA_Analysis__Page1Completed As SFA_Analysis__Page1CompletedEventHandler
        
        ''' <summary>
        ''' Carries a String at results index 0.
        ''' </summary>
        Public Event report__MarketingCompleted As report__MarketingCompletedEventHandler
        
        ''' <summary>
        ''' Carries a String at results index 0, on the v2 action.
        ''' </summary>
        Public Event report__Marketing_v2Completed As report__Marketing_v2CompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0, unlike the two earlier marketing events.
        ''' </summary>
        Public Event report__Marketing_v3Completed As report__Marketing_v3CompletedEventHandler
        
        ''' <summary>
        ''' Carries the shift report String at results index 0.
        ''' </summary>
        Public Event report__Tech_ShiftCompleted As report__Tech_ShiftCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for the TechLS shift action.
        ''' </summary>
        Public Event report__TechLS_ShiftCompleted As report__TechLS_ShiftCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for the v2 shift action.
        ''' </summary>
        Public Event report__Tech_Shift_v2Completed As report__Tech_Shift_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised only for the v3 shift action, the one that sends Ignore_Voids.
        ''' </summary>
        Public Event report__Tech_Shift_v3Completed As report__Tech_Shift_v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised for the shift-total action, which takes both dStart and dEnd.
        ''' </summary>
        Public Event report__Tech_Shift__TotalCompleted As report__Tech_Shift__TotalCompletedEventHandler
        
        ''' <summary>
        ''' Raised for the LS shift v2 action.
        ''' </summary>
        Public Event report__LS_Shift_v2Completed As report__LS_Shift_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised for report_Dispatcher__Request. The event name keeps the single underscore after
        ''' report.
        ''' </summary>
        Public Event report_Dispatcher__RequestCompleted As report_Dispatcher__RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries the Techc String at results index 0.
        ''' </summary>
        Public Event report__Techc_RequestCompleted As report__Techc_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Raised for Techc v2 completions only.
        ''' </summary>
        Public Event report__Techc_Request_v2Completed As report__Techc_Request_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised for Techc v3 completions only.
        ''' </summary>
        Public Event report__Techc_Request_v3Completed As report__Techc_Request_v3CompletedEventHandler
        
        ''' <summary>
        ''' Raised for the Detailed Techc call only.
        ''' </summary>
        Public Event report__Techc_Request__DetailedCompleted As report__Techc_Request__DetailedCompletedEventHandler
        
        ''' <summary>
        ''' Raised for Detailed v2 completions only.
        ''' </summary>
        Public Event report__Techc_Request__Detailed_v2Completed As report__Techc_Request__Detailed_v2CompletedEventHandler
        
        ''' <summary>
        ''' Raised for Detailed v3 completions only.
        ''' </summary>
        Public Event report__Techc_Request__Detailed_v3Completed As report__Techc_Request__Detailed_v3CompletedEventHandler
        
        ''' <summary>
        ''' Carries the CS String at results index 0.
        ''' </summary>
        Public Event report__CS_RequestCompleted As report__CS_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries the CS v2 String at results index 0.
        ''' </summary>
        Public Event report__CS_Request__v2Completed As report__CS_Request__v2CompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0, unlike the first two CS events.
        ''' </summary>
        Public Event report__CS_Request__v3Completed As report__CS_Request__v3CompletedEventHandler
        
        ''' <summary>
        ''' Carries the Dts String at results index 0.
        ''' </summary>
        Public Event report__Dts_RequestCompleted As report__Dts_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries a String at results index 0.
        ''' </summary>
        Public Event report__Account_CompareCompleted As report__Account_CompareCompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0.
        ''' </summary>
        Public Event report__Account_Compare_v2Completed As report__Account_Compare_v2CompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0, on the v3 action.
        ''' </summary>
        Public Event report__Account_Compare_v3Completed As report__Account_Compare_v3CompletedEventHandler
        
        ''' <summary>
        ''' Carries the commissions String at results index 0.
        ''' </summary>
        Public Event report__Commissions_RequestCompleted As report__Commissions_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries the pay summary String at results index 0.
        ''' </summary>
        Public Event report__paysummary_RequestCompleted As report__paysummary_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries a boxed Boolean at results index 0.
        ''' </summary>
        Public Event report__CycleTime_UpdateCompleted As report__CycleTime_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Carries a boxed Boolean at results index 0.
        ''' </summary>
        Public Event report__CycleTime_InsertCompleted As report__CycleTime_InsertCompletedEventHandler
        
        ''' <summary>
        ''' Carries a boxed Boolean at results index 0.
        ''' </summary>
        Public Event report__CycleTime_DeleteCompleted As report__CycleTime_DeleteCompletedEventHandler
        
        ''' <summary>
        ''' Carries a String at results index 0, despite the Boolean cycle-time events around it.
        ''' </summary>
        Public Event report__CycleTime_LoadCompleted As report__CycleTime_LoadCompletedEventHandler
        
        ''' <summary>
        ''' Carries a String at results index 0.
        ''' </summary>
        Public Event report__CycleTime_RequestCompleted As report__CycleTime_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries the event log String for one Call_ID.
        ''' </summary>
        Public Event report__Event_LogCompleted As report__Event_LogCompletedEventHandler
        
        ''' <summary>
        ''' Carries a strucEvent_Log array at results index 0.
        ''' </summary>
        Public Event report__Event_Log__By_Tech_IDCompleted As report__Event_Log__By_Tech_IDCompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0.
        ''' </summary>
        Public Event report__Event_Log__By_Tech_ID_2Completed As report__Event_Log__By_Tech_ID_2CompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0.
        ''' </summary>
        Public Event Event_Log__Tech_DataCompleted As Event_Log__Tech_DataCompletedEventHandler
        
        ''' <summary>
        ''' Carries a Byte array at results index 0.
        ''' </summary>
        Public Event Event_Log__By_Tech_ID__E2ECompleted As Event_Log__By_Tech_ID__E2ECompletedEventHandler
        
        ''' <summary>
        ''' Carries the quote String at results index 0.
        ''' </summary>
        Public Event report__Quote_RequestCompleted As report__Quote_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries the accounting to-do String at results index 0.
        ''' </summary>
        Public Event report__Accounting_ToDo_RequestCompleted As report__Accounting_ToDo_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Results index 0 holds the Boolean and index 1 holds the DataSet read from the response.
        ''' </summary>
        Public Event report__BCM_DetailCompleted As report__BCM_DetailCompletedEventHandler
        
        ''' <summary>
        ''' Results index 0 holds the Boolean and index 1 holds the returned DataSet.
        ''' </summary>
        Public Event report__Excel_DetailCompleted As report__Excel_DetailCompletedEventHandler
        
        ''' <summary>
        ''' Same results layout as the Excel detail event, on the PP action.
        ''' </summary>
        Public Event report__Excel_Detail_PPCompleted As report__Excel_Detail_PPCompletedEventHandler
        
        ''' <summary>
        ''' Carries the tax String at results index 0.
        ''' </summary>
        Public Event report__Tax_RequestCompleted As report__Tax_RequestCompletedEventHandler
        
        ''' <summary>
        ''' Carries the dispatch count String at results index 0.
        ''' </summary>
        Public Event report__Dispatch_Count_RequestCompleted As report__Dispatch_Count_RequestCompletedEventHandler
        
        ''' <summary>
        ''' These rules hold for every operation in this class. The action URI and both namespaces
        ''' must match what the service expects. In the Wrapped, Literal style, each parameter name
        ''' becomes an XML element name in the request. Renaming a parameter therefore changes the
        ''' message, even though Visual Basic callers still compile. The string passed to Invoke
        ''' must be this method's own name, because the base class finds these attributes by looking
        ''' the method up by that name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Dispatch_Ranking", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Ranking(ByVal sCode As String) As String
            ' Blocks the calling thread until the response arrives or Timeout runs out, 100,000 ms
            ' unless changed. A SOAP fault is thrown as SoapException and a transport failure as
            ' WebException, and neither is caught here. The array elements must follow the order
            ' of the method's parameters, because they are matched by position.
            Dim results() As Object = Me.Invoke("report__Dispatch_Ranking", New Object() {sCode})
            ' Index 0 always holds the return value. If it is Nothing, the function returns
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Completions of calls started this way cannot be told apart
        ''' by UserState, so overlapping requests need the other overload.
        ''' </summary>
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String)
            Me.report__Dispatch_RankingAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, and the result arrives through report__Dispatch_RankingCompleted.
        ''' userState comes back unchanged in the event arguments, and it must be unique among the
        ''' calls still outstanding on this instance.
        ''' </summary>
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String, ByVal userState As Object)
            ' Created on first use and kept in the field, so later calls do not allocate a new
            ' delegate. The same pattern repeats for every operation below.
            If (Me.report__Dispatch_RankingOperationCompleted Is Nothing) Then
                Me.report__Dispatch_RankingOperationCompleted = AddressOf Me.Onreport__Dispatch_RankingOperationCompleted
            End If
            ' InvokeAsync captures the current SynchronizationContext. A call started on the
            ' Windows Forms UI thread completes on the UI thread, so the handler may update
            ' controls. A call started on a worker thread completes on a pool thread.
            Me.InvokeAsync("report__Dispatch_Ranking", New Object() {sCode}, Me.report__Dispatch_RankingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is always the InvokeCompletedEventArgs the base class builds for InvokeAsync, so the
        ''' cast holds for every call started above.
        ''' </summary>
        Private Sub Onreport__Dispatch_RankingOperationCompleted(ByVal arg As Object)
            ' Builds the event arguments only when someone is subscribed. With no subscriber, the
            ' result, a server error, or a cancellation for this call is not reported anywhere.
            If (Not (Me.report__Dispatch_RankingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. Results is
                ' meaningful only when Error is Nothing and Cancelled is False.
                RaiseEvent report__Dispatch_RankingCompleted(Me, New report__Dispatch_RankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode, dStart, dEnd, sLoc and oIgnore_PrvtDIDs, in that order, and returns a
        ''' String. Both dates are written as XML dateTime values. Their Kind decides whether a
        ''' time-zone offset is included. A Local date and an Unspecified date with the same clock
        ''' time can therefore reach the service differently.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Billing_Breakdown", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' The five values go into the array in signature order, so the element named dEnd
            ' receives dEnd and so on. Putting dEnd before dStart would still compile, because
            ' both are Date, but it would send the range reversed.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            ' A response without a result element leaves Nothing at index 0. CType passes Nothing
            ' through for a String, so callers may see Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Adds only the Nothing userState. The delegate field is filled by the overload it calls,
        ''' not here.
        ''' </summary>
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_BreakdownAsync(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            ' Once set, the field is never cleared anywhere in this class, so this test is True
            ' only for the first asynchronous call on the instance.
            If (Me.report__Billing_BreakdownOperationCompleted Is Nothing) Then
                Me.report__Billing_BreakdownOperationCompleted = AddressOf Me.Onreport__Billing_BreakdownOperationCompleted
            End If
            ' Same element order as the synchronous call. The result arrives through
            ' report__Billing_BreakdownCompleted.
            Me.InvokeAsync("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_BreakdownOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context InvokeAsync captured. If arg were any other type, the CType below
        ''' would throw InvalidCastException there.
        ''' </summary>
        Private Sub Onreport__Billing_BreakdownOperationCompleted(ByVal arg As Object)
            ' report__Billing_BreakdownCompletedEvent is the delegate field Visual Basic generates
            ' behind the event. It is Nothing while no handler is attached.
            If (Not (Me.report__Billing_BreakdownCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments wrap the same results array the base class produced. Index 0
                ' is the String report, and Error must be checked before it is read.
                RaiseEvent report__Billing_BreakdownCompleted(Me, New report__Billing_BreakdownCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and order as report__Billing_Breakdown, but a separate action with its
        ''' own event. A handler on one event never sees completions of the other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Billing_Breakdown_v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' Only the name passed to Invoke differs from the plain billing call. That name picks
            ' the v2 SoapDocumentMethodAttribute and so the v2 action URI.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_Breakdown_v2Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own delegate field. Sharing the plain billing field would raise
        ''' report__Billing_BreakdownCompleted for v2 results.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            If (Me.report__Billing_Breakdown_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v2OperationCompleted
            End If
            ' The array is built in the same order as the synchronous v2 call. The element names
            ' come from the synchronous method's parameters.
            Me.InvokeAsync("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_Breakdown_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the captured context. A Windows Forms handler therefore runs on the UI
                ' thread when the call started there.
                RaiseEvent report__Billing_Breakdown_v2Completed(Me, New report__Billing_Breakdown_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns raw bytes. The base64Binary type makes the response carry the array as base64
        ''' text, which the serializer decodes before it reaches this method. There is no
        ''' oIgnore_PrvtDIDs flag, only four elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Billing_Breakdown__Lon", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Lon(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Four elements, one fewer than the breakdown calls. A caller switching from
            ' report__Billing_Breakdown must drop oIgnore_PrvtDIDs, not pass it in sLoc's place.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc})
            ' Nothing passes through the cast, so an absent result arrives as Nothing rather than
            ' an empty array.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, like every short Async overload in this class.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Billing_Breakdown__LonAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__LonOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__LonOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__LonOperationCompleted
            End If
            ' Same four-element order as the synchronous Lon call. The completion carries bytes,
            ' not text.
            Me.InvokeAsync("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__LonOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__LonOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__LonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read a Byte array at results index 0. A String handler copied from the
                ' Web variant would fail its cast.
                RaiseEvent report__Billing_Breakdown__LonCompleted(Me, New report__Billing_Breakdown__LonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iType is an Integer passed through unchanged, with no range check in this client. Like
        ''' report__Billing_Breakdown__Lon, it returns base64-decoded bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Billing_Breakdown__Special", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Special(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' iType is the fifth element and is written as an XML integer. A value such as 3
            ' reaches the service unchanged.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType})
            ' Same pass-through of Nothing as the Lon call, so a missing result arrives as Nothing
            ' rather than as an empty array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer)
            Me.report__Billing_Breakdown__SpecialAsync(sCode, dStart, dEnd, sLoc, iType, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__SpecialOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__SpecialOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__SpecialOperationCompleted
            End If
            ' Positions must match the synchronous call, with iType fifth.
            Me.InvokeAsync("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType}, Me.report__Billing_Breakdown__SpecialOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__SpecialOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__SpecialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The wrapped results hold a Byte array at index 0.
                RaiseEvent report__Billing_Breakdown__SpecialCompleted(Me, New report__Billing_Breakdown__SpecialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four inputs as report__Billing_Breakdown__Lon, but returns a String. A handler
        ''' written for the byte-returning calls cannot read this result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Billing_Breakdown__Web", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Web(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Same four elements as the Lon call. Only the action and the String return type
            ' differ.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Billing_Breakdown__WebAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__WebOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__WebOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__WebOperationCompleted
            End If
            ' Four elements in the order sCode, dStart, dEnd, sLoc.
            Me.InvokeAsync("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__WebOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__WebOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__WebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 is a String here, so a handler must not treat it as bytes.
                RaiseEvent report__Billing_Breakdown__WebCompleted(Me, New report__Billing_Breakdown__WebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The trailing underscore belongs to the operation name. The action, the Invoke string and
        ''' the event name all carry it. s800 takes the fourth position, where the other billing
        ''' calls send sLoc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Billing_800_", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_800_(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String) As String
            ' Example: s800 of "X" gives {sCode, dStart, dEnd, "X"}. The element is named s800,
            ' not sLoc, so the service reads it as a different field although the position
            ' matches.
            Dim results() As Object = Me.Invoke("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String)
            Me.report__Billing_800_Async(sCode, dStart, dEnd, s800, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String, ByVal userState As Object)
            If (Me.report__Billing_800_OperationCompleted Is Nothing) Then
                Me.report__Billing_800_OperationCompleted = AddressOf Me.Onreport__Billing_800_OperationCompleted
            End If
            ' The Invoke name carries the trailing underscore. Dropping it would look up a method
            ' that does not exist.
            Me.InvokeAsync("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800}, Me.report__Billing_800_OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_800_OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_800_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises report__Billing_800_Completed with the String result at index 0.
                RaiseEvent report__Billing_800_Completed(Me, New report__Billing_800_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode, dStart, dEnd and sLoc and returns a String. The Dates follow the same Kind
        ''' rule as report__Billing_Breakdown.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Location__Totals", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Location__Totals(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Four elements in the billing order. The Dates keep the Kind they were passed with.
            Dim results() As Object = Me.Invoke("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Location__TotalsAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Location__TotalsOperationCompleted Is Nothing) Then
                Me.report__Location__TotalsOperationCompleted = AddressOf Me.Onreport__Location__TotalsOperationCompleted
            End If
            ' Same order as the synchronous call.
            Me.InvokeAsync("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Location__TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Location__TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Location__TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the String totals at index 0 with any Error or cancellation.
                RaiseEvent report__Location__TotalsCompleted(Me, New report__Location__TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one date, dDate, instead of a range. sTechs is sent as a single string and is not
        ''' split or checked here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Tech_Events", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String) As String
            ' Three elements. dDate sits between sCode and sTechs, so moving it breaks the
            ' positional match with the element names.
            Dim results() As Object = Me.Invoke("report__Tech_Events", New Object() {sCode, dDate, sTechs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String)
            Me.report__Tech_EventsAsync(sCode, dDate, sTechs, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String, ByVal userState As Object)
            If (Me.report__Tech_EventsOperationCompleted Is Nothing) Then
                Me.report__Tech_EventsOperationCompleted = AddressOf Me.Onreport__Tech_EventsOperationCompleted
            End If
            ' Same three-element order. Every later call reuses the delegate created on the first
            ' call.
            Me.InvokeAsync("report__Tech_Events", New Object() {sCode, dDate, sTechs}, Me.report__Tech_EventsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_EventsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent report__Tech_EventsCompleted(Me, New report__Tech_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sCalls is sent as one string. Any list format inside it is left entirely to the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Tech_Events_Collect_Call_Info", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events_Collect_Call_Info(ByVal sCode As String, ByVal sCalls As String) As String
            ' Two strings only. Swapping sCode and sCalls still compiles, because both are String,
            ' but each value would reach the service under the other element's name.
            Dim results() As Object = Me.Invoke("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String)
            Me.report__Tech_Events_Collect_Call_InfoAsync(sCode, sCalls, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String, ByVal userState As Object)
            If (Me.report__Tech_Events_Collect_Call_InfoOperationCompleted Is Nothing) Then
                Me.report__Tech_Events_Collect_Call_InfoOperationCompleted = AddressOf Me.Onreport__Tech_Events_Collect_Call_InfoOperationCompleted
            End If
            ' Two elements in the same order as the synchronous call.
            Me.InvokeAsync("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls}, Me.report__Tech_Events_Collect_Call_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Events_Collect_Call_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Events_Collect_Call_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent report__Tech_Events_Collect_Call_InfoCompleted(Me, New report__Tech_Events_Collect_Call_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is ByRef. Its incoming value is sent as the last request element, and the service's
        ''' value replaces it on return. Passing an expression instead of a variable throws the
        ''' returned text away.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Dispatch_DV", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_DV(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByRef Er As String) As String
            ' Er's current value, possibly Nothing, goes into the sixth slot, so whatever the
            ' caller held is sent to the service.
            Dim results() As Object = Me.Invoke("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er})
            ' Index 1 holds the ByRef Er. Index 0 remains the return value even though Er is last
            ' in the request.
            Er = CType(results(1),String)
            ' Read after Er is assigned. The two reads use different indexes, so their order does
            ' not matter to the result.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal in the Async overloads, so nothing is written back to the caller. The
        ''' returned Er is at index 1 of the completion's Results array.
        ''' </summary>
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String)
            ' Forwards Er by value. Any text the service returns stays in the completion's
            ' results.
            Me.report__Dispatch_DVAsync(sCode, dStart, dEnd, sLoc, sPerLoc, Er, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String, ByVal userState As Object)
            If (Me.report__Dispatch_DVOperationCompleted Is Nothing) Then
                Me.report__Dispatch_DVOperationCompleted = AddressOf Me.Onreport__Dispatch_DVOperationCompleted
            End If
            ' Same six slots as the synchronous call, with Er last.
            Me.InvokeAsync("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er}, Me.report__Dispatch_DVOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_DVOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_DVCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments hold the report at index 0 and the returned Er at index 1.
                RaiseEvent report__Dispatch_DVCompleted(Me, New report__Dispatch_DVCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er comes first in both the signature and the request array, yet it is still read from
        ''' results(1). The response always lists the return value first and the ByRef values after
        ''' it, whatever their position in the request. Data is a single Date, not a range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Dispatch_Hourly", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Hourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Er leads the array, matching the signature. The request element order follows the
            ' array, not the order of the response.
            Dim results() As Object = Me.Invoke("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' Reading results(0) for Er would return the report text instead of the error text.
            Er = CType(results(1),String)
            ' Index 0 is the report text, returned after Er has been written back.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal here, so the caller's variable is never updated. The returned Er is at index
        ''' 1 of Results in report__Dispatch_HourlyCompleted.
        ''' </summary>
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            ' Forwards Er by value to the userState overload.
            Me.report__Dispatch_HourlyAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.report__Dispatch_HourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_HourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_HourlyOperationCompleted
            End If
            ' Same five slots, Er first.
            Me.InvokeAsync("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.report__Dispatch_HourlyOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_HourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_HourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 1 is the returned Er, and index 0 is the report.
                RaiseEvent report__Dispatch_HourlyCompleted(Me, New report__Dispatch_HourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' As report__Dispatch_Hourly, with Acc_Only appended as the sixth element. Er still goes
        ''' first in the request and comes back at index 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Dispatch_CHourly", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_CHourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean) As String
            ' Six slots with Acc_Only last. Er still leads.
            Dim results() As Object = Me.Invoke("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only})
            ' Overwrites the caller's Er with the service's value, which may be Nothing.
            Er = CType(results(1),String)
            ' The report text from index 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is only sent from here. Its returned value is at index 1 of Results in
        ''' report__Dispatch_CHourlyCompleted.
        ''' </summary>
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean)
            Me.report__Dispatch_CHourlyAsync(Er, Data, sCode, Per_ID, Loc, Acc_Only, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean, ByVal userState As Object)
            If (Me.report__Dispatch_CHourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_CHourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_CHourlyOperationCompleted
            End If
            ' Same six-element order as the synchronous call.
            Me.InvokeAsync("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only}, Me.report__Dispatch_CHourlyOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_CHourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_CHourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 1 holds the returned Er for this call.
                RaiseEvent report__Dispatch_CHourlyCompleted(Me, New report__Dispatch_CHourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and a date range, with no location element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Disputes", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Disputes(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Three elements: sCode and a date range. There is no location element to fill.
            Dim results() As Object = Me.Invoke("report__Disputes", New Object() {sCode, dStart, dEnd})
            ' Nothing passes through as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.report__DisputesAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.report__DisputesOperationCompleted Is Nothing) Then
                Me.report__DisputesOperationCompleted = AddressOf Me.Onreport__DisputesOperationCompleted
            End If
            ' Same three-element order.
            Me.InvokeAsync("report__Disputes", New Object() {sCode, dStart, dEnd}, Me.report__DisputesOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__DisputesOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__DisputesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the disputes String at index 0.
                RaiseEvent report__DisputesCompleted(Me, New report__DisputesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oLoc is a Single, which holds whole numbers exactly only up to 16,777,216. A value of
        ''' 16,777,217 is sent as 16,777,216. The location comes before the dates here, unlike in
        ''' the billing calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/Stored__Parts", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Stored__Parts(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' oLoc is boxed as a Single in the second slot. An Integer location passed by the
            ' caller is widened to Single before boxing, with the precision limit noted above.
            Dim results() As Object = Me.Invoke("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date)
            Me.Stored__PartsAsync(sCode, oLoc, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.Stored__PartsOperationCompleted Is Nothing) Then
                Me.Stored__PartsOperationCompleted = AddressOf Me.OnStored__PartsOperationCompleted
            End If
            ' Keeps oLoc second, ahead of the two dates.
            Me.InvokeAsync("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd}, Me.Stored__PartsOperationCompleted, userState)
        End Sub
        
        Private Sub OnStored__PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Stored__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent Stored__PartsCompleted(Me, New Stored__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sTech_ID comes second, before the dates. The positional order must match the signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/Invoiced__Parts", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Invoiced__Parts(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' sTech_ID is a String in the slot where Stored__Parts sends its Single location. The
            ' two calls are not interchangeable.
            Dim results() As Object = Me.Invoke("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            Me.Invoiced__PartsAsync(sCode, sTech_ID, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.Invoiced__PartsOperationCompleted Is Nothing) Then
                Me.Invoiced__PartsOperationCompleted = AddressOf Me.OnInvoiced__PartsOperationCompleted
            End If
            ' Same four-element order as the synchronous call.
            Me.InvokeAsync("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd}, Me.Invoiced__PartsOperationCompleted, userState)
        End Sub
        
        Private Sub OnInvoiced__PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Invoiced__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent Invoiced__PartsCompleted(Me, New Invoiced__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns base64-decoded bytes. sWhat is sent unchanged as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/SFA_Analysis__Page1", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SFA_Analysis__Page1(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Two strings. The result is decoded from base64 before the cast, so callers receive
            ' raw bytes.
            Dim results() As Object = Me.Invoke("SFA_Analysis__Page1", New Object() {sCode, sWhat})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String)
            Me.SFA_Analysis__Page1Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.SFA_Analysis__Page1OperationCompleted Is Nothing) Then
                Me.SFA_Analysis__Page1OperationCompleted = AddressOf Me.OnSFA_Analysis__Page1OperationCompleted
            End If
            ' Same two-element order.
            Me.InvokeAsync("SFA_Analysis__Page1", New Object() {sCode, sWhat}, Me.SFA_Analysis__Page1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSFA_Analysis__Page1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SFA_Analysis__Page1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 holds a Byte array.
                RaiseEvent SFA_Analysis__Page1Completed(Me, New SFA_Analysis__Page1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a String for sWhat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Marketing", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings, sCode then sWhat. The same pair recurs in many calls here, each with
            ' its own action.
            Dim results() As Object = Me.Invoke("report__Marketing", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__MarketingAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__MarketingOperationCompleted Is Nothing) Then
                Me.report__MarketingOperationCompleted = AddressOf Me.Onreport__MarketingOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__Marketing", New Object() {sCode, sWhat}, Me.report__MarketingOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__MarketingOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__MarketingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent report__MarketingCompleted(Me, New report__MarketingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs and return type as report__Marketing but a separate action and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Marketing_v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing_v2(ByVal sCode As String, ByVal sWhat As String) As String
            ' The Invoke name picks the v2 attribute. The array is identical to the plain
            ' marketing call.
            Dim results() As Object = Me.Invoke("report__Marketing_v2", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Marketing_v2Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Marketing_v2OperationCompleted Is Nothing) Then
                Me.report__Marketing_v2OperationCompleted = AddressOf Me.Onreport__Marketing_v2OperationCompleted
            End If
            ' Uses the v2 delegate field, keeping v2 completions off the plain marketing event.
            Me.InvokeAsync("report__Marketing_v2", New Object() {sCode, sWhat}, Me.report__Marketing_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Marketing_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Marketing_v2Completed(Me, New report__Marketing_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as report__Marketing and report__Marketing_v2, but returns bytes instead of
        ''' a String. A handler written for those two cannot read this result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Marketing_v3", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing_v3(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same request as the other marketing calls. Only the action and the Byte array result
            ' differ.
            Dim results() As Object = Me.Invoke("report__Marketing_v3", New Object() {sCode, sWhat})
            ' Nothing passes through, so a missing result is Nothing rather than a zero-length
            ' array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Marketing_v3Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Marketing_v3OperationCompleted Is Nothing) Then
                Me.report__Marketing_v3OperationCompleted = AddressOf Me.Onreport__Marketing_v3OperationCompleted
            End If
            ' Same two-element order.
            Me.InvokeAsync("report__Marketing_v3", New Object() {sCode, sWhat}, Me.report__Marketing_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Marketing_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 is a Byte array.
                RaiseEvent report__Marketing_v3Completed(Me, New report__Marketing_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a start date only. sLoc comes before dStart here, the reverse of the billing
        ''' calls. iMod is sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Tech_Shift", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Four elements. sLoc is second and dStart third, the reverse of the billing calls,
            ' and no end date is sent.
            Dim results() As Object = Me.Invoke("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__Tech_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_ShiftOperationCompleted Is Nothing) Then
                Me.report__Tech_ShiftOperationCompleted = AddressOf Me.Onreport__Tech_ShiftOperationCompleted
            End If
            ' Same order as the synchronous shift call.
            Me.InvokeAsync("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_ShiftOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent report__Tech_ShiftCompleted(Me, New report__Tech_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as report__Tech_Shift but a separate action and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__TechLS_Shift", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__TechLS_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Identical array to report__Tech_Shift. Only the Invoke name, and so the action,
            ' differs.
            Dim results() As Object = Me.Invoke("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__TechLS_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__TechLS_ShiftOperationCompleted Is Nothing) Then
                Me.report__TechLS_ShiftOperationCompleted = AddressOf Me.Onreport__TechLS_ShiftOperationCompleted
            End If
            ' Uses the TechLS delegate field, so completions reach report__TechLS_ShiftCompleted.
            Me.InvokeAsync("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__TechLS_ShiftOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__TechLS_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__TechLS_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__TechLS_ShiftCompleted(Me, New report__TechLS_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four elements as report__Tech_Shift, in the same order, under a different action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Tech_Shift_v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Same four elements as the plain shift call, on the v2 action.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__Tech_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v2OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v2OperationCompleted
            End If
            ' Four elements in signature order.
            Me.InvokeAsync("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_Shift_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Shift_v2Completed(Me, New report__Tech_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Ignore_Voids as the fifth element after iMod. The other four keep the
        ''' report__Tech_Shift order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Tech_Shift_v3", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v3(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean) As String
            ' Ignore_Voids is fifth. A caller upgrading from v2 adds it after iMod and keeps the
            ' rest in place.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean)
            Me.report__Tech_Shift_v3Async(sCode, sLoc, dStart, iMod, Ignore_Voids, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.report__Tech_Shift_v3OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v3OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v3OperationCompleted
            End If
            ' Same five slots as the synchronous v3 call.
            Me.InvokeAsync("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids}, Me.report__Tech_Shift_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Shift_v3Completed(Me, New report__Tech_Shift_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds dEnd between dStart and iMod. In the array, dEnd must stay fourth and iMod fifth,
        ''' or the elements no longer line up with the parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Tech_Shift__Total", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift__Total(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer) As String
            ' dEnd sits in the fourth slot, so iMod moves to fifth compared with
            ' report__Tech_Shift.
            Dim results() As Object = Me.Invoke("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer)
            Me.report__Tech_Shift__TotalAsync(sCode, sLoc, dStart, dEnd, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift__TotalOperationCompleted Is Nothing) Then
                Me.report__Tech_Shift__TotalOperationCompleted = AddressOf Me.Onreport__Tech_Shift__TotalOperationCompleted
            End If
            ' Five elements, with dEnd fourth.
            Me.InvokeAsync("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod}, Me.report__Tech_Shift__TotalOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift__TotalOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift__TotalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the shift-total String at index 0.
                RaiseEvent report__Tech_Shift__TotalCompleted(Me, New report__Tech_Shift__TotalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four elements as report__Tech_Shift under its own action and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__LS_Shift_v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__LS_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Same four elements as the plain shift call, under the LS v2 action.
            Dim results() As Object = Me.Invoke("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__LS_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__LS_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__LS_Shift_v2OperationCompleted = AddressOf Me.Onreport__LS_Shift_v2OperationCompleted
            End If
            ' Four elements in signature order.
            Me.InvokeAsync("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__LS_Shift_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__LS_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__LS_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__LS_Shift_v2Completed(Me, New report__LS_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sPer is a String array. The serializer writes one element per entry. Index is a plain
        ''' Integer sent as given. The name has a single underscore after report, and the Invoke
        ''' string must match it exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report_Dispatcher__Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report_Dispatcher__Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer) As String
            ' The sPer array is boxed as one slot. The serializer expands it into one child
            ' element per entry, so three entries give three child elements.
            Dim results() As Object = Me.Invoke("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer)
            Me.report_Dispatcher__RequestAsync(sCode, sWhat, sPer, Index, Nothing)
        End Sub
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer, ByVal userState As Object)
            If (Me.report_Dispatcher__RequestOperationCompleted Is Nothing) Then
                Me.report_Dispatcher__RequestOperationCompleted = AddressOf Me.Onreport_Dispatcher__RequestOperationCompleted
            End If
            ' sPer is placed in the array by reference, not copied here.
            Me.InvokeAsync("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index}, Me.report_Dispatcher__RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport_Dispatcher__RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report_Dispatcher__RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent report_Dispatcher__RequestCompleted(Me, New report_Dispatcher__RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only sCode and sWhat and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Techc_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in the sCode, sWhat order.
            Dim results() As Object = Me.Invoke("report__Techc_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Techc_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Techc_RequestOperationCompleted Is Nothing) Then
                Me.report__Techc_RequestOperationCompleted = AddressOf Me.Onreport__Techc_RequestOperationCompleted
            End If
            ' Same two-element order.
            Me.InvokeAsync("report__Techc_Request", New Object() {sCode, sWhat}, Me.report__Techc_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the String result at index 0.
                RaiseEvent report__Techc_RequestCompleted(Me, New report__Techc_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds two strings, h1 and h2, after sWhat. Both are sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Techc_Request_v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            ' h1 and h2 follow sWhat. Swapping them compiles, because both are String, but sends
            ' each under the other's name.
            Dim results() As Object = Me.Invoke("report__Techc_Request_v2", New Object() {sCode, sWhat, h1, h2})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String)
            Me.report__Techc_Request_v2Async(sCode, sWhat, h1, h2, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal userState As Object)
            If (Me.report__Techc_Request_v2OperationCompleted Is Nothing) Then
                Me.report__Techc_Request_v2OperationCompleted = AddressOf Me.Onreport__Techc_Request_v2OperationCompleted
            End If
            ' Four elements in signature order.
            Me.InvokeAsync("report__Techc_Request_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v2Completed(Me, New report__Techc_Request_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Public_only as the fifth element after h1 and h2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Techc_Request_v3", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' Public_only is fifth, after the two strings added in v2.
            Dim results() As Object = Me.Invoke("report__Techc_Request_v3", New Object() {sCode, sWhat, h1, h2, Public_only})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean)
            Me.report__Techc_Request_v3Async(sCode, sWhat, h1, h2, Public_only, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean, ByVal userState As Object)
            If (Me.report__Techc_Request_v3OperationCompleted Is Nothing) Then
                Me.report__Techc_Request_v3OperationCompleted = AddressOf Me.Onreport__Techc_Request_v3OperationCompleted
            End If
            ' Five elements in the same order.
            Me.InvokeAsync("report__Techc_Request_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v3Completed(Me, New report__Techc_Request_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as report__Techc_Request but a separate action and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Techc_Request__Detailed", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed(ByVal sCode As String, ByVal sWhat As String) As String
            ' Same two strings as report__Techc_Request, on the Detailed action.
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__DetailedAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Techc_Request__DetailedAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__DetailedAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Techc_Request__DetailedOperationCompleted Is Nothing) Then
                Me.report__Techc_Request__DetailedOperationCompleted = AddressOf Me.Onreport__Techc_Request__DetailedOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__Techc_Request__Detailed", New Object() {sCode, sWhat}, Me.report__Techc_Request__DetailedOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__DetailedOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__DetailedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__DetailedCompleted(Me, New report__Techc_Request__DetailedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four elements as report__Techc_Request_v2, under the Detailed action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Techc_Request__Detailed_v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            ' Same four slots as Techc v2.
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed_v2", New Object() {sCode, sWhat, h1, h2})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__Detailed_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String)
            Me.report__Techc_Request__Detailed_v2Async(sCode, sWhat, h1, h2, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__Detailed_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal userState As Object)
            If (Me.report__Techc_Request__Detailed_v2OperationCompleted Is Nothing) Then
                Me.report__Techc_Request__Detailed_v2OperationCompleted = AddressOf Me.Onreport__Techc_Request__Detailed_v2OperationCompleted
            End If
            ' Four elements in signature order.
            Me.InvokeAsync("report__Techc_Request__Detailed_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request__Detailed_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__Detailed_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__Detailed_v2Completed(Me, New report__Techc_Request__Detailed_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same five elements as report__Techc_Request_v3, under the Detailed action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Techc_Request__Detailed_v3", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' Same five slots as Techc v3.
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed_v3", New Object() {sCode, sWhat, h1, h2, Public_only})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__Detailed_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean)
            Me.report__Techc_Request__Detailed_v3Async(sCode, sWhat, h1, h2, Public_only, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__Detailed_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean, ByVal userState As Object)
            If (Me.report__Techc_Request__Detailed_v3OperationCompleted Is Nothing) Then
                Me.report__Techc_Request__Detailed_v3OperationCompleted = AddressOf Me.Onreport__Techc_Request__Detailed_v3OperationCompleted
            End If
            ' Five elements, with Public_only last.
            Me.InvokeAsync("report__Techc_Request__Detailed_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request__Detailed_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__Detailed_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__Detailed_v3Completed(Me, New report__Techc_Request__Detailed_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sType is the third element and is sent unchanged. Returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CS_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' Three strings. sType is third, and swapping it with sWhat would not be caught by the
            ' compiler.
            Dim results() As Object = Me.Invoke("report__CS_Request", New Object() {sCode, sWhat, sType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            Me.report__CS_RequestAsync(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_RequestOperationCompleted Is Nothing) Then
                Me.report__CS_RequestOperationCompleted = AddressOf Me.Onreport__CS_RequestOperationCompleted
            End If
            ' Same three-element order.
            Me.InvokeAsync("report__CS_Request", New Object() {sCode, sWhat, sType}, Me.report__CS_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CS_RequestCompleted(Me, New report__CS_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The double underscore before v2 is part of the operation name and must match in the
        ''' Invoke string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CS_Request__v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v2(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' Same array as the plain CS call. The Invoke name keeps the double underscore.
            Dim results() As Object = Me.Invoke("report__CS_Request__v2", New Object() {sCode, sWhat, sType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            Me.report__CS_Request__v2Async(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_Request__v2OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v2OperationCompleted = AddressOf Me.Onreport__CS_Request__v2OperationCompleted
            End If
            ' Three elements in signature order.
            Me.InvokeAsync("report__CS_Request__v2", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_Request__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_Request__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CS_Request__v2Completed(Me, New report__CS_Request__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as the other CS requests, but returns base64-decoded bytes instead of a
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CS_Request__v3", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v3(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same three strings as the other CS calls. The result is decoded from base64.
            Dim results() As Object = Me.Invoke("report__CS_Request__v3", New Object() {sCode, sWhat, sType})
            ' Nothing passes through, so a missing result is Nothing rather than an empty array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            Me.report__CS_Request__v3Async(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_Request__v3OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v3OperationCompleted = AddressOf Me.Onreport__CS_Request__v3OperationCompleted
            End If
            Me.InvokeAsync("report__CS_Request__v3", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_Request__v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_Request__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 holds a Byte array.
                RaiseEvent report__CS_Request__v3Completed(Me, New report__CS_Request__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode and sWhat and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Dts_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dts_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in the sCode, sWhat order.
            Dim results() As Object = Me.Invoke("report__Dts_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Dts_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Dts_RequestOperationCompleted Is Nothing) Then
                Me.report__Dts_RequestOperationCompleted = AddressOf Me.Onreport__Dts_RequestOperationCompleted
            End If
            ' Same two-element order.
            Me.InvokeAsync("report__Dts_Request", New Object() {sCode, sWhat}, Me.report__Dts_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dts_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dts_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dts_RequestCompleted(Me, New report__Dts_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oProjected is sent as an XML boolean. Returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Account_Compare", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As String
            ' oProjected is boxed as a Boolean in the third slot.
            Dim results() As Object = Me.Invoke("report__Account_Compare", New Object() {sCode, sWhat, oProjected})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_CompareAsync(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_CompareOperationCompleted Is Nothing) Then
                Me.report__Account_CompareOperationCompleted = AddressOf Me.Onreport__Account_CompareOperationCompleted
            End If
            ' Three elements in signature order.
            Me.InvokeAsync("report__Account_Compare", New Object() {sCode, sWhat, oProjected}, Me.report__Account_CompareOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_CompareOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_CompareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_CompareCompleted(Me, New report__Account_CompareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as report__Account_Compare, but returns bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Account_Compare_v2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v2(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same request as the plain compare call. Only the action and the Byte array result
            ' differ.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected})
            ' Nothing passes through, so a missing result is Nothing rather than an empty array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_Compare_v2Async(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_Compare_v2OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v2OperationCompleted = AddressOf Me.Onreport__Account_Compare_v2OperationCompleted
            End If
            ' Three elements in signature order.
            Me.InvokeAsync("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_Compare_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_Compare_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_Compare_v2Completed(Me, New report__Account_Compare_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs and byte result as report__Account_Compare_v2, under its own action and
        ''' event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Account_Compare_v3", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v3(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same request and result type as v2, under the v3 action.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_Compare_v3Async(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_Compare_v3OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v3OperationCompleted = AddressOf Me.Onreport__Account_Compare_v3OperationCompleted
            End If
            ' Three elements in signature order.
            Me.InvokeAsync("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_Compare_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_Compare_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_Compare_v3Completed(Me, New report__Account_Compare_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sPayroll is the third element and is sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Commissions_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Commissions_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String) As String
            ' Three strings, with sPayroll last.
            Dim results() As Object = Me.Invoke("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String)
            Me.report__Commissions_RequestAsync(sCode, sWhat, sPayroll, Nothing)
        End Sub
        
        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String, ByVal userState As Object)
            If (Me.report__Commissions_RequestOperationCompleted Is Nothing) Then
                Me.report__Commissions_RequestOperationCompleted = AddressOf Me.Onreport__Commissions_RequestOperationCompleted
            End If
            ' Same three-element order.
            Me.InvokeAsync("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll}, Me.report__Commissions_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Commissions_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Commissions_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Commissions_RequestCompleted(Me, New report__Commissions_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The lowercase paysummary is part of the operation name. The Invoke string must match its
        ''' case exactly, because the method lookup uses this name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__paysummary_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__paysummary_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings. The Invoke name must keep paysummary in lowercase.
            Dim results() As Object = Me.Invoke("report__paysummary_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__paysummary_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__paysummary_RequestOperationCompleted Is Nothing) Then
                Me.report__paysummary_RequestOperationCompleted = AddressOf Me.Onreport__paysummary_RequestOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__paysummary_Request", New Object() {sCode, sWhat}, Me.report__paysummary_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__paysummary_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__paysummary_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__paysummary_RequestCompleted(Me, New report__paysummary_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean. lCallID and iAmt are both Long, 64-bit, and are sent whole. sWho and
        ''' oWhen follow in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CycleTime_Update", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Update(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' lCallID and iAmt are both Long. Swapping them in the array still serializes and
            ' would send the amount as the call id.
            Dim results() As Object = Me.Invoke("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' CType of Nothing to Boolean gives False, so a result of Nothing cannot be told apart
            ' from a False result.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_UpdateAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_UpdateOperationCompleted Is Nothing) Then
                Me.report__CycleTime_UpdateOperationCompleted = AddressOf Me.Onreport__CycleTime_UpdateOperationCompleted
            End If
            ' Five elements, with lCallID second and iAmt third.
            Me.InvokeAsync("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 holds a boxed Boolean.
                RaiseEvent report__CycleTime_UpdateCompleted(Me, New report__CycleTime_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters, in the same order, as report__CycleTime_Update, but a separate action.
        ''' Calling one in place of the other still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CycleTime_Insert", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' Same five-element array as the update call. Only the Invoke name selects the insert
            ' action.
            Dim results() As Object = Me.Invoke("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' As with the update call, Nothing comes back as False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_InsertAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_InsertOperationCompleted Is Nothing) Then
                Me.report__CycleTime_InsertOperationCompleted = AddressOf Me.Onreport__CycleTime_InsertOperationCompleted
            End If
            ' Five elements in signature order.
            Me.InvokeAsync("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_InsertOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_InsertCompleted(Me, New report__CycleTime_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and lCallID and returns a Boolean. Nothing is read as False here too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CycleTime_Delete", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Delete(ByVal sCode As String, ByVal lCallID As Long) As Boolean
            ' Two elements. lCallID is sent as a 64-bit integer.
            Dim results() As Object = Me.Invoke("report__CycleTime_Delete", New Object() {sCode, lCallID})
            ' CType turns Nothing into False, so a missing result reads as a failed delete.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long)
            Me.report__CycleTime_DeleteAsync(sCode, lCallID, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            If (Me.report__CycleTime_DeleteOperationCompleted Is Nothing) Then
                Me.report__CycleTime_DeleteOperationCompleted = AddressOf Me.Onreport__CycleTime_DeleteOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__CycleTime_Delete", New Object() {sCode, lCallID}, Me.report__CycleTime_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_DeleteCompleted(Me, New report__CycleTime_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a String for sWhat. It has no link to the Boolean cycle-time calls beyond
        ''' sharing sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CycleTime_Load", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Load(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in the sCode, sWhat order.
            Dim results() As Object = Me.Invoke("report__CycleTime_Load", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__CycleTime_LoadAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_LoadOperationCompleted Is Nothing) Then
                Me.report__CycleTime_LoadOperationCompleted = AddressOf Me.Onreport__CycleTime_LoadOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__CycleTime_Load", New Object() {sCode, sWhat}, Me.report__CycleTime_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_LoadCompleted(Me, New report__CycleTime_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs and return type as report__CycleTime_Load but a different action, so each
        ''' needs its own handler for its event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__CycleTime_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Same request as the load call, under the request action.
            Dim results() As Object = Me.Invoke("report__CycleTime_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__CycleTime_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_RequestOperationCompleted Is Nothing) Then
                Me.report__CycleTime_RequestOperationCompleted = AddressOf Me.Onreport__CycleTime_RequestOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__CycleTime_Request", New Object() {sCode, sWhat}, Me.report__CycleTime_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_RequestCompleted(Me, New report__CycleTime_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Call_ID is a Long, 64-bit, and is sent whole. Returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Event_Log", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log(ByVal sCode As String, ByVal Call_ID As Long) As String
            ' Call_ID is boxed as a Long, so values beyond the Integer range go through whole.
            Dim results() As Object = Me.Invoke("report__Event_Log", New Object() {sCode, Call_ID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long)
            Me.report__Event_LogAsync(sCode, Call_ID, Nothing)
        End Sub
        
        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            If (Me.report__Event_LogOperationCompleted Is Nothing) Then
                Me.report__Event_LogOperationCompleted = AddressOf Me.Onreport__Event_LogOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__Event_Log", New Object() {sCode, Call_ID}, Me.report__Event_LogOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_LogOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_LogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Event_LogCompleted(Me, New report__Event_LogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that returns a typed array. The response is mapped onto
        ''' strucEvent_Log, so renaming that type's serialized members changes how the response is
        ''' read. IsNullable False declares the array items as non-nullable in the XML mapping.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Event_Log__By_Tech_ID", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucEvent_Log()
            ' Four elements: sCode, Tech_ID, then the date range.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd})
            ' The cast passes Nothing through, so no rows can arrive as Nothing rather than as an
            ' empty array.
            Return CType(results(0),strucEvent_Log())
        End Function
        
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            Me.report__Event_Log__By_Tech_IDAsync(sCode, Tech_ID, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.report__Event_Log__By_Tech_IDOperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_IDOperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_IDOperationCompleted
            End If
            ' Same four-element order.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd}, Me.report__Event_Log__By_Tech_IDOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_Log__By_Tech_IDOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_IDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 holds the strucEvent_Log array, or Nothing.
                RaiseEvent report__Event_Log__By_Tech_IDCompleted(Me, New report__Event_Log__By_Tech_IDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns bytes. Gap_Time, an Integer, and Gap_Time__IncludeQuotes, a Boolean, follow the
        ''' date range as the fifth and sixth elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Event_Log__By_Tech_ID_2", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID_2(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Gap_Time is fifth and Gap_Time__IncludeQuotes sixth. The Integer and the Boolean
            ' cannot silently swap, because they differ in type.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            ' Nothing passes through, so a missing result is Nothing rather than an empty array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            Me.report__Event_Log__By_Tech_ID_2Async(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            If (Me.report__Event_Log__By_Tech_ID_2OperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_ID_2OperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_ID_2OperationCompleted
            End If
            ' Six elements in signature order.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.report__Event_Log__By_Tech_ID_2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_Log__By_Tech_ID_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_ID_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Event_Log__By_Tech_ID_2Completed(Me, New report__Event_Log__By_Tech_ID_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ignore_Voids is the fifth element, after the date range. Returns bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/Event_Log__Tech_Data", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__Tech_Data(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Five elements, with Ignore_Voids after the date range.
            Dim results() As Object = Me.Invoke("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids})
            ' Nothing passes through, so a missing result is Nothing rather than an empty array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean)
            Me.Event_Log__Tech_DataAsync(sCode, Tech_ID, oStart, oEnd, Ignore_Voids, Nothing)
        End Sub
        
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.Event_Log__Tech_DataOperationCompleted Is Nothing) Then
                Me.Event_Log__Tech_DataOperationCompleted = AddressOf Me.OnEvent_Log__Tech_DataOperationCompleted
            End If
            ' Five elements in signature order.
            Me.InvokeAsync("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids}, Me.Event_Log__Tech_DataOperationCompleted, userState)
        End Sub
        
        Private Sub OnEvent_Log__Tech_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__Tech_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Event_Log__Tech_DataCompleted(Me, New Event_Log__Tech_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same six elements as report__Event_Log__By_Tech_ID_2, in the same order, but a separate
        ''' action and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/Event_Log__By_Tech_ID__E2E", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__By_Tech_ID__E2E(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Identical array to report__Event_Log__By_Tech_ID_2. Only the Invoke name, and so the
            ' action, differs.
            Dim results() As Object = Me.Invoke("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            Me.Event_Log__By_Tech_ID__E2EAsync(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            If (Me.Event_Log__By_Tech_ID__E2EOperationCompleted Is Nothing) Then
                Me.Event_Log__By_Tech_ID__E2EOperationCompleted = AddressOf Me.OnEvent_Log__By_Tech_ID__E2EOperationCompleted
            End If
            ' Six elements in signature order.
            Me.InvokeAsync("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.Event_Log__By_Tech_ID__E2EOperationCompleted, userState)
        End Sub
        
        Private Sub OnEvent_Log__By_Tech_ID__E2EOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__By_Tech_ID__E2ECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Event_Log__By_Tech_ID__E2ECompleted(Me, New Event_Log__By_Tech_ID__E2ECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode and sWhat and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Quote_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Quote_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in the sCode, sWhat order.
            Dim results() As Object = Me.Invoke("report__Quote_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Quote_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Quote_RequestOperationCompleted Is Nothing) Then
                Me.report__Quote_RequestOperationCompleted = AddressOf Me.Onreport__Quote_RequestOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__Quote_Request", New Object() {sCode, sWhat}, Me.report__Quote_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Quote_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Quote_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Quote_RequestCompleted(Me, New report__Quote_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode, dStart, dEnd and sLoc and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Accounting_ToDo_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Accounting_ToDo_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Four elements in the same order as the billing calls.
            Dim results() As Object = Me.Invoke("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Accounting_ToDo_RequestAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Accounting_ToDo_RequestOperationCompleted Is Nothing) Then
                Me.report__Accounting_ToDo_RequestOperationCompleted = AddressOf Me.Onreport__Accounting_ToDo_RequestOperationCompleted
            End If
            ' Four elements in signature order.
            Me.InvokeAsync("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Accounting_ToDo_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Accounting_ToDo_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Accounting_ToDo_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Accounting_ToDo_RequestCompleted(Me, New report__Accounting_ToDo_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean and exchanges a DataSet both ways. The caller's DataSet in o is
        ''' serialized into the request. The variable is then replaced with the DataSet read from
        ''' the response, which is a new object. Other references to the DataSet passed in do not
        ''' see the returned rows. Skill_Set is the fifth element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__BCM_Detail", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__BCM_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String) As Boolean
            ' The caller's DataSet sits in the second slot and is serialized as it stands when
            ' Invoke runs. d1 and d2 follow, and swapping them would still compile.
            Dim results() As Object = Me.Invoke("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set})
            ' Index 1 is the first ByRef value after the return value. This assignment is the only
            ' point where the caller's variable changes.
            o = CType(results(1),System.Data.DataSet)
            ' Index 0 is the Boolean. As with the cycle-time calls, Nothing becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' o is ByVal in the Async overloads, so the caller's variable keeps the DataSet it passed.
        ''' The returned DataSet is at index 1 of the completion's Results array.
        ''' </summary>
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String)
            ' o is passed by value, so only the reference to the caller's DataSet is forwarded.
            Me.report__BCM_DetailAsync(sCode, o, d1, d2, Skill_Set, Nothing)
        End Sub
        
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String, ByVal userState As Object)
            If (Me.report__BCM_DetailOperationCompleted Is Nothing) Then
                Me.report__BCM_DetailOperationCompleted = AddressOf Me.Onreport__BCM_DetailOperationCompleted
            End If
            ' The DataSet is second, as in the synchronous call.
            Me.InvokeAsync("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set}, Me.report__BCM_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__BCM_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__BCM_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments hold the Boolean at index 0 and the response DataSet at
                ' index 1.
                RaiseEvent report__BCM_DetailCompleted(Me, New report__BCM_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same exchange as report__BCM_Detail, without Skill_Set. o is sent, then replaced by a
        ''' new DataSet from the response. The Boolean result comes from index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Excel_Detail", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' Four slots, with the DataSet second. No Skill_Set element is sent.
            Dim results() As Object = Me.Invoke("report__Excel_Detail", New Object() {sCode, o, d1, d2})
            ' The caller's DataSet variable is overwritten here. The object that was passed in is
            ' not updated.
            o = CType(results(1),System.Data.DataSet)
            ' Index 0 is the Boolean, read after o has been replaced.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' In the Async form the caller's DataSet is only sent. The returned one is at index 1 of
        ''' Results in report__Excel_DetailCompleted.
        ''' </summary>
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            ' Forwards the DataSet reference unchanged.
            Me.report__Excel_DetailAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_DetailOperationCompleted Is Nothing) Then
                Me.report__Excel_DetailOperationCompleted = AddressOf Me.Onreport__Excel_DetailOperationCompleted
            End If
            ' Same four-element order as the synchronous call.
            Me.InvokeAsync("report__Excel_Detail", New Object() {sCode, o, d1, d2}, Me.report__Excel_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_DetailCompleted(Me, New report__Excel_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as report__Excel_Detail but a separate service operation with its own action
        ''' and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Excel_Detail_PP", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail_PP(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' Same array as report__Excel_Detail. Only the Invoke name selects the PP action.
            Dim results() As Object = Me.Invoke("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2})
            ' Replaces the caller's variable with the DataSet from index 1.
            o = CType(results(1),System.Data.DataSet)
            ' A missing result reads as False, as in the other Boolean calls.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' As with report__Excel_DetailAsync, o is only sent, and the returned DataSet is found in
        ''' the completion's Results at index 1.
        ''' </summary>
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            Me.report__Excel_Detail_PPAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_Detail_PPOperationCompleted Is Nothing) Then
                Me.report__Excel_Detail_PPOperationCompleted = AddressOf Me.Onreport__Excel_Detail_PPOperationCompleted
            End If
            ' Four elements, with the DataSet second.
            Me.InvokeAsync("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2}, Me.report__Excel_Detail_PPOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_Detail_PPOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_Detail_PPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_Detail_PPCompleted(Me, New report__Excel_Detail_PPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode and sWhat and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Tax_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tax_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in the sCode, sWhat order.
            Dim results() As Object = Me.Invoke("report__Tax_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Tax_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Tax_RequestOperationCompleted Is Nothing) Then
                Me.report__Tax_RequestOperationCompleted = AddressOf Me.Onreport__Tax_RequestOperationCompleted
            End If
            ' Two elements in signature order.
            Me.InvokeAsync("report__Tax_Request", New Object() {sCode, sWhat}, Me.report__Tax_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tax_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tax_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tax_RequestCompleted(Me, New report__Tax_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two date ranges, dStart to dEnd and dOStart to dOEnd, with sCenter between them.
        ''' All four dates are Date, so swapping dStart and dOStart in the array still serializes.
        ''' The service would then receive the ranges in the wrong slots and no error would be
        ''' raised.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://reports.example/pulsar/actions/report__Dispatch_Count_Request", RequestNamespace:="http://reports.example/pulsar/actions/", ResponseNamespace:="http://reports.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Count_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date) As String
            ' Six slots: the first range in positions two and three, sCenter fourth, and the
            ' second range in positions five and six.
            Dim results() As Object = Me.Invoke("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd})
            ' Nothing passes through as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all six values in order, with Nothing as userState.
        ''' </summary>
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date)
            Me.report__Dispatch_Count_RequestAsync(sCode, dStart, dEnd, sCenter, dOStart, dOEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date, ByVal userState As Object)
            If (Me.report__Dispatch_Count_RequestOperationCompleted Is Nothing) Then
                Me.report__Dispatch_Count_RequestOperationCompleted = AddressOf Me.Onreport__Dispatch_Count_RequestOperationCompleted
            End If
            ' The Async array must keep the same six positions as the synchronous call.
            Me.InvokeAsync("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd}, Me.report__Dispatch_Count_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_Count_RequestOperationCompleted(ByVal arg As Object)
            ' Results index 0 holds the dispatch count String.
            If (Not (Me.report__Dispatch_Count_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_Count_RequestCompleted(Me, New report__Dispatch_Count_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the outstanding call that was started with this userState. The completion event
        ''' for that call then arrives with Cancelled set to True. To cancel calls one at a time,
        ''' start each with its own userState object. The base class rejects a new call whose
        ''' userState is still in use by another outstanding call on this instance.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Delegates unchanged. Unlike the Url and UseDefaultCredentials shadows, a call
            ' through a SoapHttpClientProtocol reference behaves the same.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides by host name and port alone. No file path is examined. The constructor and the
        ''' Url setter are its only callers.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the String.Empty instance return False before a System.Uri is built,
            ' because the Uri constructor throws on both.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Because Nothing counts as remote, clearing Url on a proxy whose automatic
                ' credentials came from a local URL makes the setter turn those credentials off.
                Return false
            End If
            ' Any other string that is not an absolute URI, such as a relative path, makes this
            ' line throw UriFormatException. The exception is not caught here and propagates out
            ' of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other absolute URI, including one naming localhost below port 1024, counts as
            ' not local.
            Return false
        End Function
    End Class
    
End Namespace
