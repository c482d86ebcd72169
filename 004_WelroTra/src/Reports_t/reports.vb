Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_t
    
    ''' <summary>
    ''' SOAP client for the reports service. Each operation has a blocking Function, two Async subs
    ''' that return at once, a private callback and a public Completed event. The binding name and
    ''' namespace must match the service description, and the namespace prefixes every SOAP action
    ''' below. The debugger steps over this class's members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="reportsSoap", [Namespace]:="http://wser.example/pulsar/actions/")>  _
    Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks, one per operation. Each stays Nothing until that operation's first
        ''' Async call and is reused after that.
        ''' </summary>
        Private report__DisputesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Stored__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__MarketingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Marketing_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__TechLS_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift__TotalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__LS_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report_Dispatcher__RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CS_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dts_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Account_CompareOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Commissions_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__paysummary_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_LogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_Log__By_Tech_IDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Quote_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Accounting_ToDo_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__BCM_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Excel_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Excel_Detail_PPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tax_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_Count_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_RankingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_BreakdownOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__WebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_800_OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Location__TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_EventsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Events_Collect_Call_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_DVOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_HourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_CHourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor has turned default credentials on for a localhost URL
        ''' and nobody has set them since. While it is False, the Url setter may clear the
        ''' credentials; every path through the constructor sets it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings, so changing the setting redirects every
        ''' call. A localhost URL on port 1024 or above starts with default credentials on; any
        ''' other URL leaves them as the base class has them.
        ''' </summary>
        Public Sub New()
            ' The SoapHttpClientProtocol constructor runs first. The Url and credential
            ' assignments below write into base-class state that it sets up, so they cannot move
            ' above this line.
            MyBase.New
            ' Goes through the shadowed Url property, so the credential rule in its setter applies
            ' here too.
            Me.Url = My.MySettings.Default.TPop_Reports_t_reports
            ' IsLocalFileSystemWebService parses the configured URL with System.Uri, so a
            ' malformed or relative setting throws here and the instance is never built.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above. Setting UseDefaultCredentials through
                ' the shadowed property also marks it explicit, and resetting the flag here keeps
                ' the credentials automatic. A later Url change to a non-local host can then
                ' switch them off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Starting on a non-local URL marks the flag explicit, so the Url setter never
                ' switches default credentials off for this instance, whatever hosts it moves
                ' between later.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that every assignment, including the constructor's, runs the
        ''' credential rule. Code that holds this object typed as SoapHttpClientProtocol reaches the
        ''' base property and skips the rule.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads the base value directly. A URL set through a base-typed reference shows up
                ' here even though it skipped the credential rule in the setter below.
                Return MyBase.Url
            End Get
            Set
                ' The local test reads MyBase.Url before the new value is stored at the end of
                ' this setter. If the assignment came first, both tests would see the new URL and
                ' the switch-off below could never fire.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The value is stored whether or not the rule fired. Because AndAlso stops early,
                ' the new value is parsed only when the old URL was local and the flag is False.
                ' In every other case a malformed value is stored here without being parsed by
                ' this class.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hidden for the same reason as Url. The flag changes only when this type's property is
        ''' used; a base-typed reference sets the credentials without marking them explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value, which the constructor or the Url setter may have changed
                ' without passing through this property.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base is written before the flag. Writing False by hand also marks the flag
                ' explicit, which changes nothing in practice, because the Url setter itself only
                ' ever writes False.
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that repeats the current value.
                ' After the constructor, once this runs, Url changes never touch
                ' UseDefaultCredentials again for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completed events are raised only for calls made through the Async subs. The blocking
        ''' Functions return their result directly and raise no event.
        ''' </summary>
        Public Event report__DisputesCompleted As report__DisputesCompletedEventHandler
        
        ''' <summary>
        ''' Each event is raised with Me as sender, so a handler shared by several instances can
        ''' tell them apart. Visual Basic events are multicast, so attaching the same handler twice
        ''' makes it run twice for one reply.
        ''' </summary>
        Public Event Stored__PartsCompleted As Stored__PartsCompletedEventHandler
        
        Public Event report__MarketingCompleted As report__MarketingCompletedEventHandler
        
        Public Event report__Marketing_v2Completed As report__Marketing_v2CompletedEventHandler
        
        Public Event report__Tech_ShiftCompleted As report__Tech_ShiftCompletedEventHandler
        
        Public Event report__TechLS_ShiftCompleted As report__TechLS_ShiftCompletedEventHandler
        
        Public Event report__Tech_Shift_v2Completed As report__Tech_Shift_v2CompletedEventHandler
        
        Public Event report__Tech_Shift__TotalCompleted As report__Tech_Shift__TotalCompletedEventHandler
        
        Public Event report__LS_Shift_v2Completed As report__LS_Shift_v2CompletedEventHandler
        
        Public Event report_Dispatcher__RequestCompleted As report_Dispatcher__RequestCompletedEventHandler
        
        Public Event report__Techc_RequestCompleted As report__Techc_RequestCompletedEventHandler
        
        Public Event report__CS_RequestCompleted As report__CS_RequestCompletedEventHandler
        
        Public Event report__Dts_RequestCompleted As report__Dts_RequestCompletedEventHandler
        
        Public Event report__Account_CompareCompleted As report__Account_CompareCompletedEventHandler
        
        Public Event report__Commissions_RequestCompleted As report__Commissions_RequestCompletedEventHandler
        
        Public Event report__paysummary_RequestCompleted As report__paysummary_RequestCompletedEventHandler
        
        ''' <summary>
        ''' For the CycleTime update, insert and delete events, the args wrap a Results array whose
        ''' first item is the Boolean reply, the same slot the blocking Functions read.
        ''' </summary>
        Public Event report__CycleTime_UpdateCompleted As report__CycleTime_UpdateCompletedEventHandler
        
        Public Event report__CycleTime_InsertCompleted As report__CycleTime_InsertCompletedEventHandler
        
        Public Event report__CycleTime_DeleteCompleted As report__CycleTime_DeleteCompletedEventHandler
        
        Public Event report__CycleTime_LoadCompleted As report__CycleTime_LoadCompletedEventHandler
        
        Public Event report__CycleTime_RequestCompleted As report__CycleTime_RequestCompletedEventHandler
        
        Public Event report__Event_LogCompleted As report__Event_LogCompletedEventHandler
        
        ''' <summary>
        ''' The args for this event carry the strucEvent_Log array as their first result. That array
        ''' may be Nothing or empty, just as with the blocking call.
        ''' </summary>
        Public Event report__Event_Log__By_Tech_IDCompleted As report__Event_Log__By_Tech_IDCompletedEventHandler
        
        Public Event report__Quote_RequestCompleted As report__Quote_RequestCompletedEventHandler
        
        Public Event report__Accounting_ToDo_RequestCompleted As report__Accounting_ToDo_RequestCompletedEventHandler
        
        ''' <summary>
        ''' For BCM_Detail and both Excel_Detail events, the reply's DataSet is the second item of
        ''' the Results array, after the Boolean. The Async subs have no ByRef parameter to write it
        ''' into.
        ''' </summary>
        Public Event report__BCM_DetailCompleted As report__BCM_DetailCompletedEventHandler
        
        Public Event report__Excel_DetailCompleted As report__Excel_DetailCompletedEventHandler
        
        Public Event report__Excel_Detail_PPCompleted As report__Excel_Detail_PPCompletedEventHandler
        
        Public Event report__Tax_RequestCompleted As report__Tax_RequestCompletedEventHandler
        
        Public Event report__Dispatch_Count_RequestCompleted As report__Dispatch_Count_RequestCompletedEventHandler
        
        Public Event report__Dispatch_RankingCompleted As report__Dispatch_RankingCompletedEventHandler
        
        Public Event report__Billing_BreakdownCompleted As report__Billing_BreakdownCompletedEventHandler
        
        Public Event report__Billing_Breakdown__WebCompleted As report__Billing_Breakdown__WebCompletedEventHandler
        
        Public Event report__Billing_800_Completed As report__Billing_800_CompletedEventHandler
        
        Public Event report__Location__TotalsCompleted As report__Location__TotalsCompletedEventHandler
        
        Public Event report__Tech_EventsCompleted As report__Tech_EventsCompletedEventHandler
        
        Public Event report__Tech_Events_Collect_Call_InfoCompleted As report__Tech_Events_Collect_Call_InfoCompletedEventHandler
        
        ''' <summary>
        ''' For Dispatch_DV, Dispatch_Hourly and Dispatch_CHourly, the returned Er value is the
        ''' second item of the Results array that these events carry.
        ''' </summary>
        Public Event report__Dispatch_DVCompleted As report__Dispatch_DVCompletedEventHandler
        
        Public Event report__Dispatch_HourlyCompleted As report__Dispatch_HourlyCompletedEventHandler
        
        ''' <summary>
        ''' The handler list is read when the reply arrives, not when the call starts. A handler
        ''' attached after the Async sub has returned still gets the result, and one removed before
        ''' the reply arrives does not.
        ''' </summary>
        Public Event report__Dispatch_CHourlyCompleted As report__Dispatch_CHourlyCompletedEventHandler
        
        ''' <summary>
        ''' The first argument becomes the SOATorbeRia header. Wrapped literal style sends each
        ''' parameter as a child element named after the Visual Basic parameter, in signature order.
        ''' Renaming a parameter therefore changes what the service receives, even though the code
        ''' still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Disputes", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Disputes(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Invoke looks up this method's SOAP settings by the name string, so the string must
            ' equal the Function's own name. It blocks the calling thread until the reply arrives.
            ' A SOAP fault surfaces as SoapException and a transport failure as WebException.
            ' results(0) holds the return value.
            Dim results() As Object = Me.Invoke("report__Disputes", New Object() {sCode, dStart, dEnd})
            ' If results(0) is Nothing, CType passes it through as Nothing. Callers of every
            ' String-returning operation in this class must therefore handle Nothing as well as an
            ' empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The completion event then reports UserState as Nothing, and
        ''' CancelAsync cannot single this call out from other calls started the same way.
        ''' </summary>
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards to the overload that takes userState, so the delegate caching and the
            ' InvokeAsync call live in one place for this operation.
            Me.report__DisputesAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is passed through unchanged. InvokeAsync hands it back in the completion args,
        ''' and CancelAsync looks calls up by it, so each concurrent call that may need cancelling
        ''' needs its own object.
        ''' </summary>
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The delegate is created on the first Async call of this operation and then reused.
            ' The check has no lock, so two threads starting at once may each build one, but both
            ' point at the same method.
            If (Me.report__DisputesOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance. The field is never reset to
                ' Nothing, so one delegate serves every later Async call of this operation on this
                ' instance.
                Me.report__DisputesOperationCompleted = AddressOf Me.Onreport__DisputesOperationCompleted
            End If
            ' Returns at once. The call is described by the blocking Function's attribute, so this
            ' array must list the same values in the same order as that Function. The callback is
            ' posted through the SynchronizationContext current at this point; in Windows Forms, a
            ' call started on the UI thread completes on it.
            Me.InvokeAsync("report__Disputes", New Object() {sCode, dStart, dEnd}, Me.report__DisputesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on whatever thread the captured SynchronizationContext posts to. With no UI context
        ''' that is a thread-pool thread, so handlers that touch UI must marshal the work
        ''' themselves. Nothing here catches an exception thrown by a handler.
        ''' </summary>
        Private Sub Onreport__DisputesOperationCompleted(ByVal arg As Object)
            ' report__DisputesCompletedEvent is the backing field Visual Basic makes for the
            ' event, and it is Nothing when no handler is attached. In that case the reply,
            ' including any error, is dropped and nothing is thrown, so an Async call with no
            ' listener ends without any sign of failure.
            If (Not (Me.report__DisputesCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so for calls
                ' started above the cast cannot fail.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the same array the blocking call reads: the return value first,
                ' then any ByRef values. Error holds the exception the blocking call would have
                ' thrown. The same pattern repeats for every operation below.
                RaiseEvent report__DisputesCompleted(Me, New report__DisputesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oLoc is sent as a Single, which holds whole numbers exactly only up to 16,777,216. For
        ''' example, 16,777,217 arrives as 16,777,216.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Stored__Parts", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Stored__Parts(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' The values go out in this order as elements sCode, oLoc, oStart and oEnd. oLoc is a
            ' Single here, while the shift reports take a String location named sLoc, so arguments
            ' cannot move between the two groups unchanged.
            Dim results() As Object = Me.Invoke("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd})
            ' Returns the reply string exactly as received. Nothing here parses, trims or checks
            ' it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState to the five-argument overload.
        ''' </summary>
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date)
            Me.Stored__PartsAsync(sCode, oLoc, oStart, oEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same four values as the blocking Function, in the same order, and oLoc keeps
        ''' its Single type inside the Object array.
        ''' </summary>
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.Stored__PartsOperationCompleted Is Nothing) Then
                Me.Stored__PartsOperationCompleted = AddressOf Me.OnStored__PartsOperationCompleted
            End If
            ' The name string is Stored__Parts, with no report prefix, matching the Function and
            ' the SOAP action. A block copied from another operation must drop the prefix here
            ' too.
            Me.InvokeAsync("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd}, Me.Stored__PartsOperationCompleted, userState)
        End Sub
        
        Private Sub OnStored__PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Stored__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Stored__PartsCompletedEventArgs receives the Results array whole, and the reply
                ' string is its first item.
                RaiseEvent Stored__PartsCompleted(Me, New Stored__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings, sCode then sWhat, go out as elements of those names, and the reply is one
        ''' string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Marketing", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing(ByVal sCode As String, ByVal sWhat As String) As String
            ' Both arguments are Strings, so swapping sCode and sWhat at a call site still
            ' compiles. Each value then goes out under the other's element name.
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
            ' Returns before any network traffic completes. A connection failure therefore reaches
            ' the caller later, as Error in the completion args, not as an exception from this
            ' sub.
            Me.InvokeAsync("report__Marketing", New Object() {sCode, sWhat}, Me.report__MarketingOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__MarketingOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__MarketingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is passed on unread. Which slot holds the reply is left to the
                ' args type and its readers.
                RaiseEvent report__MarketingCompleted(Me, New report__MarketingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as report__Marketing; the name string alone selects which server
        ''' operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Marketing_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing_v2(ByVal sCode As String, ByVal sWhat As String) As String
            ' The elements sent are identical to report__Marketing's. Only the SOAP action from
            ' the attribute and the method name given to Invoke differ.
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
            ' The v2 call keeps its own field, callback and event. Handlers on
            ' report__MarketingCompleted never see v2 results, and the reverse also holds.
            Me.InvokeAsync("report__Marketing_v2", New Object() {sCode, sWhat}, Me.report__Marketing_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Marketing_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Marketing_v2Completed(Me, New report__Marketing_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four arguments go out in order: sCode, sLoc, dStart and iMod. dStart is the only date,
        ''' and iMod goes out as a 32-bit integer element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Tech_Shift", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' iMod is sent without a range check here, so zero or negative values reach the
            ' service as given.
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
            ' The object array mirrors the Function's. Adding a parameter means changing the
            ' Function signature, both Async overloads and both arrays together.
            Me.InvokeAsync("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_ShiftOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results of this operation reach only report__Tech_ShiftCompleted, never the
                ' events of the other shift reports.
                RaiseEvent report__Tech_ShiftCompleted(Me, New report__Tech_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares its signature with report__Tech_Shift, report__Tech_Shift_v2 and
        ''' report__LS_Shift_v2. A block copied from one of these with its name string left
        ''' unchanged in the attribute, Invoke or InvokeAsync still compiles and runs a different
        ''' report.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__TechLS_Shift", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__TechLS_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Sends the same four element names as report__Tech_Shift. Only the operation name
            ' chooses the server side.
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
            ' The string here must read report__TechLS_Shift, like the Function and the attribute.
            ' Leaving another shift report's name in place would still compile.
            Me.InvokeAsync("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__TechLS_ShiftOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__TechLS_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__TechLS_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only report__TechLS_ShiftCompleted handlers see this reply.
                RaiseEvent report__TechLS_ShiftCompleted(Me, New report__TechLS_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This shift operation has its own field, callback and event, which keep its results apart
        ''' from the other shift reports.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Tech_Shift_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Builds the same four-value array as report__Tech_Shift and reads the reply from the
            ' same first slot.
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
            ' The callback cached above belongs to this operation alone, so results cannot cross
            ' into the other shift reports' events.
            Me.InvokeAsync("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_Shift_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Shift_v2Completed(Me, New report__Tech_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dEnd sits between dStart and iMod here, unlike the other shift reports, so the object
        ''' arrays must keep that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Tech_Shift__Total", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift__Total(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer) As String
            ' Five values go out in parameter order, with dEnd fourth. The array must keep as many
            ' items as the attributed Function declares parameters.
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
            ' The Async array also carries dEnd in the fourth slot, between dStart and iMod.
            Me.InvokeAsync("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod}, Me.report__Tech_Shift__TotalOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift__TotalOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift__TotalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' report__Tech_Shift__TotalCompletedEventArgs gets the reply string as the first
                ' result, as with the other shift reports.
                RaiseEvent report__Tech_Shift__TotalCompleted(Me, New report__Tech_Shift__TotalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another shift-report signature: sCode, sLoc, dStart and iMod, with no end date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__LS_Shift_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__LS_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' The reply string is taken from the first slot, as with the other shift reports.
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
            ' Only the report__LS_Shift_v2 name string separates this call from the other shift
            ' reports with the same argument shape.
            Me.InvokeAsync("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__LS_Shift_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__LS_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__LS_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__LS_Shift_v2Completed(Me, New report__LS_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sPer goes out as a list of repeated elements. Index is sent as given, and nothing here
        ''' checks it against the length of sPer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report_Dispatcher__Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report_Dispatcher__Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer) As String
            ' The Object array holds a reference to sPer, not a copy. An empty array goes out as
            ' an empty sPer element, while Nothing leaves the element out of the request.
            Dim results() As Object = Me.Invoke("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards sPer and Index unchanged with Nothing as userState.
        ''' </summary>
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer)
            Me.report_Dispatcher__RequestAsync(sCode, sWhat, sPer, Index, Nothing)
        End Sub
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer, ByVal userState As Object)
            If (Me.report_Dispatcher__RequestOperationCompleted Is Nothing) Then
                Me.report_Dispatcher__RequestOperationCompleted = AddressOf Me.Onreport_Dispatcher__RequestOperationCompleted
            End If
            ' The same sPer reference sits in this array as in the blocking call's, so the
            ' completion event reports nothing about the array itself.
            Me.InvokeAsync("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index}, Me.report_Dispatcher__RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport_Dispatcher__RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report_Dispatcher__RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array for this operation holds the reply string first.
                RaiseEvent report_Dispatcher__RequestCompleted(Me, New report_Dispatcher__RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Techc_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings, sCode and sWhat, go out in that order, and the reply is one string.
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
            ' Same two-string shape as several other Request operations; only the
            ' report__Techc_Request name sets the target.
            Me.InvokeAsync("report__Techc_Request", New Object() {sCode, sWhat}, Me.report__Techc_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_RequestCompleted(Me, New report__Techc_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__CS_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' Three strings go out in order: sCode, sWhat and sType. All share one type, so their
            ' order at a call site is not checked by the compiler.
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
            ' The array keeps sType last, matching the Function's parameter order.
            Me.InvokeAsync("report__CS_Request", New Object() {sCode, sWhat, sType}, Me.report__CS_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CS_RequestCompleted(Me, New report__CS_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dts_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dts_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings go out, sCode and sWhat, and one string comes back.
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
            ' Raises only report__Dts_RequestCompleted on completion.
            Me.InvokeAsync("report__Dts_Request", New Object() {sCode, sWhat}, Me.report__Dts_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dts_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dts_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dts_RequestCompleted(Me, New report__Dts_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Account_Compare", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As String
            ' oProjected is a Boolean and goes out as an XML boolean element; the other two
            ' arguments are strings.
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
            ' oProjected keeps its Boolean type inside the Object array, so it is not turned into
            ' text before serialization.
            Me.InvokeAsync("report__Account_Compare", New Object() {sCode, sWhat, oProjected}, Me.report__Account_CompareOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_CompareOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_CompareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_CompareCompleted(Me, New report__Account_CompareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Commissions_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Commissions_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String) As String
            ' sPayroll is a third String after sCode and sWhat. Swapping any two of them still
            ' compiles.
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
            ' The array order sCode, sWhat, sPayroll must match the Function's.
            Me.InvokeAsync("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll}, Me.report__Commissions_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Commissions_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Commissions_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Commissions_RequestCompleted(Me, New report__Commissions_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__paysummary_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__paysummary_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in, one string out, under the report__paysummary_Request name with its
            ' lower-case spelling kept.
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
            ' The name string keeps the lower-case paysummary exactly as the Function spells it.
            Me.InvokeAsync("report__paysummary_Request", New Object() {sCode, sWhat}, Me.report__paysummary_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__paysummary_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__paysummary_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__paysummary_RequestCompleted(Me, New report__paysummary_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iAmt is a 64-bit Long and is sent unchanged. The reply is a single Boolean read from
        ''' results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__CycleTime_Update", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Update(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' lCallID and iAmt are both Long. Swapping them at a call site compiles silently and
            ' sends each value under the other's element name; the same holds for the Insert
            ' operation.
            Dim results() As Object = Me.Invoke("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' CType unboxes the Boolean reply. If results(0) were Nothing, CType would yield
            ' False, which a caller could not tell apart from a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_UpdateAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_UpdateOperationCompleted Is Nothing) Then
                Me.report__CycleTime_UpdateOperationCompleted = AddressOf Me.Onreport__CycleTime_UpdateOperationCompleted
            End If
            ' oWhen is a Date and is written according to its Kind, like every Date parameter in
            ' this class.
            Me.InvokeAsync("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_UpdateCompleted(Me, New report__CycleTime_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as report__CycleTime_Update; only the name string chooses insert over
        ''' update.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__CycleTime_Insert", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' Sends the same five values in the same order as the Update operation.
            Dim results() As Object = Me.Invoke("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' Reads the Boolean reply from the first slot, as Update does.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_InsertAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_InsertOperationCompleted Is Nothing) Then
                Me.report__CycleTime_InsertOperationCompleted = AddressOf Me.Onreport__CycleTime_InsertOperationCompleted
            End If
            ' Only report__CycleTime_InsertCompleted receives this reply.
            Me.InvokeAsync("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_InsertOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_InsertCompleted(Me, New report__CycleTime_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and lCallID, and nothing here checks lCallID before sending it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__CycleTime_Delete", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Delete(ByVal sCode As String, ByVal lCallID As Long) As Boolean
            ' Only sCode and lCallID go out, in that order.
            Dim results() As Object = Me.Invoke("report__CycleTime_Delete", New Object() {sCode, lCallID})
            ' As with Update and Insert, a Nothing result here would convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long)
            Me.report__CycleTime_DeleteAsync(sCode, lCallID, Nothing)
        End Sub
        
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            If (Me.report__CycleTime_DeleteOperationCompleted Is Nothing) Then
                Me.report__CycleTime_DeleteOperationCompleted = AddressOf Me.Onreport__CycleTime_DeleteOperationCompleted
            End If
            ' The array holds just the two values the Function sends.
            Me.InvokeAsync("report__CycleTime_Delete", New Object() {sCode, lCallID}, Me.report__CycleTime_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_DeleteCompleted(Me, New report__CycleTime_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__CycleTime_Load", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Load(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings go out, and the reply is a String, unlike the Boolean-returning
            ' CycleTime update, insert and delete operations.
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
            Me.InvokeAsync("report__CycleTime_Load", New Object() {sCode, sWhat}, Me.report__CycleTime_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_LoadCompleted(Me, New report__CycleTime_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__CycleTime_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Same two-string shape as report__CycleTime_Load; only the name string selects this
            ' operation.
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
            Me.InvokeAsync("report__CycleTime_Request", New Object() {sCode, sWhat}, Me.report__CycleTime_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_RequestCompleted(Me, New report__CycleTime_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Event_Log", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log(ByVal sCode As String, ByVal Call_ID As Long) As String
            ' The element is named Call_ID here but lCallID in the CycleTime operations, each
            ' following its own parameter name. Both carry a 64-bit Long.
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
            ' The Async array holds Call_ID as a boxed Long in the second slot.
            Me.InvokeAsync("report__Event_Log", New Object() {sCode, Call_ID}, Me.report__Event_LogOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_LogOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_LogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Event_LogCompleted(Me, New report__Event_LogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array of strucEvent_Log rather than a string. The attribute tells the
        ''' serializer that array items are never nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Event_Log__By_Tech_ID", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucEvent_Log()
            ' Tech_ID is a String here, while the Call_ID and lCallID values of other operations
            ' are Long. oStart and oEnd bound the range in that order.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd})
            ' An empty array element in the reply gives a zero-length array, while a missing
            ' element gives Nothing, so callers meet both cases.
            Return CType(results(0),strucEvent_Log())
        End Function
        
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            Me.report__Event_Log__By_Tech_IDAsync(sCode, Tech_ID, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.report__Event_Log__By_Tech_IDOperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_IDOperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_IDOperationCompleted
            End If
            ' Same four values as the blocking Function; the reply array reaches handlers as the
            ' first item of the Results array.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd}, Me.report__Event_Log__By_Tech_IDOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_Log__By_Tech_IDOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_IDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' report__Event_Log__By_Tech_IDCompletedEventArgs gets the Results array
                ' unchanged, so its first item is the typed array or Nothing.
                RaiseEvent report__Event_Log__By_Tech_IDCompleted(Me, New report__Event_Log__By_Tech_IDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Quote_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Quote_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in, one string out.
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
            ' Raises only report__Quote_RequestCompleted on completion.
            Me.InvokeAsync("report__Quote_Request", New Object() {sCode, sWhat}, Me.report__Quote_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Quote_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Quote_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Quote_RequestCompleted(Me, New report__Quote_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Accounting_ToDo_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Accounting_ToDo_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Here the dates come before sLoc, whereas the shift reports put sLoc before the date.
            ' Positional calls copied between the two groups would not compile, because the types
            ' differ by position.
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
            ' The array order sCode, dStart, dEnd, sLoc must match the Function's.
            Me.InvokeAsync("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Accounting_ToDo_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Accounting_ToDo_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Accounting_ToDo_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Accounting_ToDo_RequestCompleted(Me, New report__Accounting_ToDo_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' o travels both ways. Its current contents are sent in the request, and then the variable
        ''' is replaced with the DataSet from the reply, so the caller's reference ends up pointing
        ''' at a different object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__BCM_Detail", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__BCM_Detail(ByVal sCode As String, ByRef o As DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String) As Boolean
            ' If Invoke throws, the assignment to o below never runs, and the caller keeps its
            ' original DataSet. A Nothing DataSet is placed in the array as Nothing.
            Dim results() As Object = Me.Invoke("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set})
            ' Out values follow the return value in results, in parameter order, so results(1) is
            ' o.
            o = CType(results(1),DataSet)
            ' Runs after o has been replaced, so the Boolean and the DataSet both come from the
            ' same reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' o is ByVal in the Async overloads. The caller's variable is never replaced, and the
        ''' reply's DataSet is reachable only through the completion event's results.
        ''' </summary>
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String)
            ' o is forwarded by value, so only the reference is copied. The caller still holds the
            ' same DataSet it sent.
            Me.report__BCM_DetailAsync(sCode, o, d1, d2, Skill_Set, Nothing)
        End Sub
        
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String, ByVal userState As Object)
            If (Me.report__BCM_DetailOperationCompleted Is Nothing) Then
                Me.report__BCM_DetailOperationCompleted = AddressOf Me.Onreport__BCM_DetailOperationCompleted
            End If
            ' The Object array holds a reference to the DataSet, not a copy.
            Me.InvokeAsync("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set}, Me.report__BCM_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__BCM_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__BCM_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args receive both the Boolean and the reply DataSet inside the Results
                ' array.
                RaiseEvent report__BCM_DetailCompleted(Me, New report__BCM_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Handles o in and out the same way as report__BCM_Detail, without Skill_Set.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Excel_Detail", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail(ByVal sCode As String, ByRef o As DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' o is second in the array, and its reply copy comes back as results(1).
            Dim results() As Object = Me.Invoke("report__Excel_Detail", New Object() {sCode, o, d1, d2})
            ' This runs only when Invoke returned. If results(1) is Nothing, o becomes Nothing,
            ' replacing the DataSet the caller passed in.
            o = CType(results(1),DataSet)
            ' The Boolean is read only after o has been reassigned.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As DataSet, ByVal d1 As Date, ByVal d2 As Date)
            Me.report__Excel_DetailAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_DetailOperationCompleted Is Nothing) Then
                Me.report__Excel_DetailOperationCompleted = AddressOf Me.Onreport__Excel_DetailOperationCompleted
            End If
            ' The Async call sends o without ever writing back to it.
            Me.InvokeAsync("report__Excel_Detail", New Object() {sCode, o, d1, d2}, Me.report__Excel_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_DetailCompleted(Me, New report__Excel_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and in/out handling of o as report__Excel_Detail; only the name string
        ''' picks this server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Excel_Detail_PP", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail_PP(ByVal sCode As String, ByRef o As DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' Builds the same four-value array as report__Excel_Detail, with o second.
            Dim results() As Object = Me.Invoke("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2})
            ' As with report__Excel_Detail, a Nothing in results(1) leaves o set to Nothing.
            o = CType(results(1),DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As DataSet, ByVal d1 As Date, ByVal d2 As Date)
            Me.report__Excel_Detail_PPAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_Detail_PPOperationCompleted Is Nothing) Then
                Me.report__Excel_Detail_PPOperationCompleted = AddressOf Me.Onreport__Excel_Detail_PPOperationCompleted
            End If
            ' Only report__Excel_Detail_PPCompleted receives this reply and its DataSet.
            Me.InvokeAsync("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2}, Me.report__Excel_Detail_PPOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_Detail_PPOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_Detail_PPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_Detail_PPCompleted(Me, New report__Excel_Detail_PPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Tax_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tax_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in, one string out.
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
            ' Raises only report__Tax_RequestCompleted on completion.
            Me.InvokeAsync("report__Tax_Request", New Object() {sCode, sWhat}, Me.report__Tax_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tax_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tax_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tax_RequestCompleted(Me, New report__Tax_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two date ranges of the same type sit side by side. Swapping dStart and dEnd with dOStart
        ''' and dOEnd compiles without warning and changes the report.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dispatch_Count_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Count_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date) As String
            ' Worked order: a call with (c, A, B, x, C, D) sends sCode=c, dStart=A, dEnd=B,
            ' sCenter=x, dOStart=C and dOEnd=D. sCenter between the two ranges keeps a swap of the
            ' ranges from shifting any value off its Date type.
            Dim results() As Object = Me.Invoke("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date)
            Me.report__Dispatch_Count_RequestAsync(sCode, dStart, dEnd, sCenter, dOStart, dOEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date, ByVal userState As Object)
            If (Me.report__Dispatch_Count_RequestOperationCompleted Is Nothing) Then
                Me.report__Dispatch_Count_RequestOperationCompleted = AddressOf Me.Onreport__Dispatch_Count_RequestOperationCompleted
            End If
            ' The six values keep the same order as in the blocking Function.
            Me.InvokeAsync("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd}, Me.report__Dispatch_Count_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_Count_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_Count_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_Count_RequestCompleted(Me, New report__Dispatch_Count_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dispatch_Ranking", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Ranking(ByVal sCode As String) As String
            ' sCode is the only argument, so the reply depends on the server side alone.
            Dim results() As Object = Me.Invoke("report__Dispatch_Ranking", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String)
            Me.report__Dispatch_RankingAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.report__Dispatch_RankingOperationCompleted Is Nothing) Then
                Me.report__Dispatch_RankingOperationCompleted = AddressOf Me.Onreport__Dispatch_RankingOperationCompleted
            End If
            ' The array holds a single item.
            Me.InvokeAsync("report__Dispatch_Ranking", New Object() {sCode}, Me.report__Dispatch_RankingOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_RankingOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_RankingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_RankingCompleted(Me, New report__Dispatch_RankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from report__Billing_Breakdown__Web only by the trailing Boolean; each name is a
        ''' separate server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Billing_Breakdown", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' oIgnore_PrvtDIDs is the one Boolean and goes last. The string and date arguments
            ' come in the same order as report__Billing_Breakdown__Web's.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_BreakdownAsync(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            If (Me.report__Billing_BreakdownOperationCompleted Is Nothing) Then
                Me.report__Billing_BreakdownOperationCompleted = AddressOf Me.Onreport__Billing_BreakdownOperationCompleted
            End If
            ' The Boolean keeps its type in the fifth slot of the array.
            Me.InvokeAsync("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_BreakdownOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_BreakdownOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_BreakdownCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_BreakdownCompleted(Me, New report__Billing_BreakdownCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Billing_Breakdown__Web", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Web(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Four values go out: sCode, dStart, dEnd and sLoc, with no Boolean.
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
            ' The array order must match the Function's four parameters.
            Me.InvokeAsync("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__WebOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__WebOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__WebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__WebCompleted(Me, New report__Billing_Breakdown__WebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Billing_800_", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_800_(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String) As String
            ' s800 is a String, and its element keeps that name. The operation name ends in an
            ' underscore, which the name string and the SOAP action both keep.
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
            ' The name string must keep the trailing underscore to match the Function's name.
            Me.InvokeAsync("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800}, Me.report__Billing_800_OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_800_OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_800_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_800_Completed(Me, New report__Billing_800_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Location__Totals", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Location__Totals(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Same argument shape as report__Billing_Breakdown__Web; only the name string selects
            ' this report.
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
            ' Raises only report__Location__TotalsCompleted on completion.
            Me.InvokeAsync("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Location__TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Location__TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Location__TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Location__TotalsCompleted(Me, New report__Location__TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' XmlSerializer writes a Date according to its Kind: Utc with a Z, Local with the
        ''' machine's offset, and Unspecified with neither. The same clock time can therefore reach
        ''' the service as different instants, and the same holds for every Date parameter in this
        ''' class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Tech_Events", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String) As String
            ' sTechs is a single String, not an array like sPer in report_Dispatcher__Request, so
            ' it goes out as one text element.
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
            ' dDate sits in the second slot, between the two strings.
            Me.InvokeAsync("report__Tech_Events", New Object() {sCode, dDate, sTechs}, Me.report__Tech_EventsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_EventsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_EventsCompleted(Me, New report__Tech_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Tech_Events_Collect_Call_Info", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events_Collect_Call_Info(ByVal sCode As String, ByVal sCalls As String) As String
            ' sCalls is a single String element; nothing here splits or checks it.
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
            ' Two strings go out, and the reply string is the first item of the results.
            Me.InvokeAsync("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls}, Me.report__Tech_Events_Collect_Call_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Events_Collect_Call_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Events_Collect_Call_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Events_Collect_Call_InfoCompleted(Me, New report__Tech_Events_Collect_Call_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is ByRef. Its incoming value is sent too, and after the call it holds whatever the
        ''' reply put there, as results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dispatch_DV", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_DV(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByRef Er As String) As String
            ' Er is last in the array, so its current value is sent as the last element.
            Dim results() As Object = Me.Invoke("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er})
            ' Runs only if Invoke returned. If results(1) is Nothing, Er becomes Nothing and the
            ' caller's earlier value is lost.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal here, so the caller's variable keeps its value, and the reply's Er is
        ''' reachable only through the event's results.
        ''' </summary>
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String)
            Me.report__Dispatch_DVAsync(sCode, dStart, dEnd, sLoc, sPerLoc, Er, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String, ByVal userState As Object)
            If (Me.report__Dispatch_DVOperationCompleted Is Nothing) Then
                Me.report__Dispatch_DVOperationCompleted = AddressOf Me.Onreport__Dispatch_DVOperationCompleted
            End If
            ' The array keeps Er last, matching the blocking Function.
            Me.InvokeAsync("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er}, Me.report__Dispatch_DVOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_DVOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_DVCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_DVCompleted(Me, New report__Dispatch_DVCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er comes first in the signature but is still results(1). The results index counts out
        ''' values after the return value, not parameter positions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dispatch_Hourly", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Hourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Er is first in the array and Data is a Date in the second slot, so the element order
            ' is Er, Data, sCode, Per_ID, Loc.
            Dim results() As Object = Me.Invoke("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' If Invoke throws, this line never runs and Er keeps its incoming value.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal here. Its reply value reaches the caller only through the completion event's
        ''' results.
        ''' </summary>
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            Me.report__Dispatch_HourlyAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.report__Dispatch_HourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_HourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_HourlyOperationCompleted
            End If
            ' Er stays first in the array to match the signature, even though it comes back as
            ' results(1).
            Me.InvokeAsync("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.report__Dispatch_HourlyOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_HourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_HourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args carry the return string first and the returned Er second.
                RaiseEvent report__Dispatch_HourlyCompleted(Me, New report__Dispatch_HourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same layout as report__Dispatch_Hourly, including Er as results(1), with Acc_Only added
        ''' at the end.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dispatch_CHourly", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_CHourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean) As String
            ' Acc_Only is added as a sixth, Boolean element, after Loc.
            Dim results() As Object = Me.Invoke("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only})
            ' Er is read from the second slot, as in report__Dispatch_Hourly.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal here, so the caller's variable is never updated by this call.
        ''' </summary>
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean)
            Me.report__Dispatch_CHourlyAsync(Er, Data, sCode, Per_ID, Loc, Acc_Only, Nothing)
        End Sub
        
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean, ByVal userState As Object)
            If (Me.report__Dispatch_CHourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_CHourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_CHourlyOperationCompleted
            End If
            ' Six values keep the blocking Function's order, with Er first and Acc_Only last.
            Me.InvokeAsync("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only}, Me.report__Dispatch_CHourlyOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_CHourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_CHourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find the returned Er as the second item of the Results array.
                RaiseEvent report__Dispatch_CHourlyCompleted(Me, New report__Dispatch_CHourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base CancelAsync is protected; this public wrapper exposes it. It finds the pending
        ''' call by the userState object passed when that call was started.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Passes userState straight to the base class with no lookup of its own, so what
            ' happens for an unknown or finished userState is the base class's behavior.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Called with the old and new URLs by the Url setter and with the setting by the
        ''' constructor. Its result alone decides whether default credentials start on or get
        ''' switched off.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty return False without being parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An unset URL counts as not local, so the first Url assignment, made while the
                ' base URL may still be empty, never switches credentials off.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed URL.
            ' Neither the constructor nor the Url setter catches it.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port reports the scheme default when no port is written: 80 for http and 443 for
            ' https, both below 1024, so such URLs never count as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or localhost below port 1024, ends here with False.
            Return false
        End Function
    End Class
    
End Namespace
