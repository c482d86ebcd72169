Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for a background Load__Makes_Get_Data call. The base class calls it
        ''' once per finished call, whether the call succeeded, failed or was cancelled. It only
        ''' forwards the outcome to subscribers and never reads the result itself.
        ''' </summary>
        Private Sub OnLoad__Makes_Get_DataOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the completion is dropped, and its result and any error
            ' are never seen.
            If (Not (Me.Load__Makes_Get_DataCompletedEvent) Is Nothing) Then
                ' The base class hands every callback it schedules an InvokeCompletedEventArgs, so
                ' this cast holds for those calls.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so a handler must check them
                ' before using the result.
                RaiseEvent Load__Makes_Get_DataCompleted(Me, New Load__Makes_Get_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__BRAVEBEX_Total_Calls_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Total_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The operation name must equal this method's name, because the base class finds the
            ' SOAP metadata for the call by it. Renaming the method alone makes the call fail. The
            ' array must also list the arguments in the declared parameter order, since they are
            ' matched by position.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate})
            ' Invoke blocks the calling thread for the whole round trip. Called from a Windows
            ' Forms UI thread, it freezes the form until the service answers or Timeout elapses. A
            ' SOAP fault is thrown as SoapException before this line is reached.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' With a Nothing userState, overlapping completions of this operation cannot be told
            ' apart in the handler.
            Me.Report__BRAVEBEX_Total_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The field is the only state this operation keeps between calls. If two threads start
            ' the first call together, each may assign it, but both delegates point at the same
            ' method, so either one serves every completion.
            If (Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted Is Nothing) Then
                ' The callback delegate is made once per instance and reused by every later call
                ' of this operation.
                Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted
            End If
            ' The completion is raised through the synchronization context captured when this call
            ' starts. A call started on the UI thread therefore runs its handlers on the UI
            ' thread. The base class rejects a userState that a still-pending call is already
            ' using, so overlapping calls need distinct states.
            Me.InvokeAsync("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome of a background total-calls request after the base class has packed
        ''' it as InvokeCompletedEventArgs. It runs on the synchronization context captured when
        ''' InvokeAsync was started.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' VB keeps an event's handler list in a hidden field named after the event plus
            ' "Event". Testing it for Nothing skips building the args when no one listens, so an
            ' unobserved failure is dropped silently.
            If (Not (Me.Report__BRAVEBEX_Total_Calls_LoadCompletedEvent) Is Nothing) Then
                ' The cast relies on the argument coming from the base class. Calling this method
                ' with any other type would throw InvalidCastException here, before any handler
                ' runs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on whole, so the report string is element 0. Error holds a
                ' SoapException or WebException when the call failed. Cancelled is set when
                ' CancelAsync was called with this call's userState.
                RaiseEvent Report__BRAVEBEX_Total_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Total_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' sDate and eDate are sent as xs:dateTime. The Kind of each Date decides whether a
            ' time zone offset is written, so local and unspecified values may be read differently
            ' by the service.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate})
            ' If the reply carries no value, slot 0 is Nothing and the cast returns Nothing rather
            ' than throwing, so callers may get Nothing instead of report text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Convenience overload. A handler then sees Nothing as UserState and must tell this
            ' call apart from other provider-totals calls by some other means.
            Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The delegate field starts as Nothing, so only the first background call on an
            ' instance builds it.
            If (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted Is Nothing) Then
                ' AddressOf binds the instance method, so the delegate keeps a reference to this
                ' proxy and completions go back to the proxy that started the call.
                Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted
            End If
            ' Returns as soon as the request is queued. The reply comes through the callback, not
            ' a return value, and a fault reaches the completed event's Error instead of being
            ' thrown here.
            Me.InvokeAsync("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for provider-totals background calls. It is reached only through the delegate
        ''' cached in the matching field.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the reply and any error are discarded at this point.
            If (Not (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEvent) Is Nothing) Then
                ' The object was created by the base class for the call that just finished, so its
                ' Results, Error, Cancelled and UserState all describe that one call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Element 0 of Results is the report string. When Error is set, reading the result
                ' through the args object is not meaningful, so handlers should check Error first.
                RaiseEvent Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__BRAVEBEX_Dispatcher_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Dispatcher_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er travels both ways. Its current value goes out as the first element of the
            ' request, so callers should set it, even to an empty string, before calling.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate})
            ' Invoke returns the return value in slot 0 and then each ByRef parameter in
            ' declaration order, so slot 1 is the Er the service sends back. Whatever the caller
            ' passed in is overwritten here.
            Er = CType(results(1),String)
            ' By this point Er has already been overwritten from slot 1, so the caller receives
            ' the returned text and the service's Er value together.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Forwards Er by value. The caller's string is only read to fill the request and is
            ' never written back.
            Me.Report__BRAVEBEX_Dispatcher_LoadAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' Lazy set-up of the dispatcher completion delegate, done once per proxy instance.
            If (Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted Is Nothing) Then
                ' The delegate targets the private callback below, so the completed event is the
                ' only public way to see the outcome.
                Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted
            End If
            ' Er is ByVal in the background overloads, so the Er the service returns never reaches
            ' the caller's variable. It arrives only in the Results of the completed event, after
            ' the return value.
            Me.InvokeAsync("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background dispatcher calls. It runs once per finished call, including
        ''' failed and cancelled ones.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the returned Er is lost along with the report, because
            ' the background overloads have no other way to hand it back.
            If (Not (Me.Report__BRAVEBEX_Dispatcher_LoadCompletedEvent) Is Nothing) Then
                ' The cast is unchecked beyond the runtime type test. Any arg other than
                ' InvokeCompletedEventArgs throws here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array holds the report in slot 0 and Er in slot 1, so code that
                ' needs the returned Er must look past the return value.
                RaiseEvent Report__BRAVEBEX_Dispatcher_LoadCompleted(Me, New Report__BRAVEBEX_Dispatcher_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__BRAVEBEX_Breakout_Get_Source", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Breakout_Get_Source(ByRef Er As String, ByVal sCode As String) As String
            ' Only two values go out, Er then sCode. The reply array still follows the same
            ' layout, with the return in slot 0 and Er in slot 1.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode})
            ' Slot 1 holds the Er returned by the service, as in the other Er operations. Er is
            ' sent before sCode, so the argument order must not change.
            Er = CType(results(1),String)
            ' Slot 0 is the source string returned by the service. It is Nothing when the reply
            ' has no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String)
            ' Passes Nothing as userState, so concurrent source requests reach the handler without
            ' anything to tell them apart.
            Me.Report__BRAVEBEX_Breakout_Get_SourceAsync(Er, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' The first background source request on this instance creates the delegate, and every
            ' later request reuses it.
            If (Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted Is Nothing) Then
                ' The delegate points at the private callback that raises the source-completed
                ' event.
                Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted
            End If
            ' As with the other background Er calls, the returned Er appears only in the completed
            ' event's Results.
            Me.InvokeAsync("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode}, Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for background source requests, called by the base class.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted(ByVal arg As Object)
            ' Skips all work when nothing has subscribed to the source-completed event.
            If (Not (Me.Report__BRAVEBEX_Breakout_Get_SourceCompletedEvent) Is Nothing) Then
                ' The base class guarantees this type for callbacks it schedules through
                ' InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args receive a two-element Results array here, with the source string in
                ' slot 0 and the service's Er in slot 1.
                RaiseEvent Report__BRAVEBEX_Breakout_Get_SourceCompleted(Me, New Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__BRAVEBEX_Call_Totals", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Totals(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' If Invoke throws, the assignment below never runs and the caller's Er keeps the
            ' value it was passed. Stale text can therefore remain in Er after a failed call, so
            ' callers should clear it or rely on the exception.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate})
            ' The Er the service reports overwrites the caller's variable even when a report
            ' string is also returned.
            Er = CType(results(1),String)
            ' Returned only after Er has been written, so both outputs come from the same reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Convenience form of the call-totals request with no userState.
            Me.Report__BRAVEBEX_Call_TotalsAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The delegate is built only when the field is still Nothing, which is true only
            ' before the first background call-totals request.
            If (Me.Report__BRAVEBEX_Call_TotalsOperationCompleted Is Nothing) Then
                ' Binds the callback to this instance.
                Me.Report__BRAVEBEX_Call_TotalsOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_TotalsOperationCompleted
            End If
            ' The request array is built fresh per call with Er, sCode, sDate and eDate in that
            ' order. Changing the order would send values under the wrong element names.
            Me.InvokeAsync("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background call-totals requests.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Call_TotalsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the outcome, including any SoapException, is not reported
            ' anywhere.
            If (Not (Me.Report__BRAVEBEX_Call_TotalsCompletedEvent) Is Nothing) Then
                ' The cast reads the standard completion data produced by InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed through unchanged, so a handler gets back exactly the object
                ' given to the five-argument overload, or Nothing.
                RaiseEvent Report__BRAVEBEX_Call_TotalsCompleted(Me, New Report__BRAVEBEX_Call_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__BRAVEBEX_Get_Providers", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Get_Providers(ByVal sCode As String) As String
            ' Operations without Er return only the string, and their failures reach the caller
            ' only as exceptions from Invoke.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Get_Providers", New Object() {sCode})
            ' Invoke posts to the inherited Url. An unreachable endpoint raises WebException
            ' before this line, and a reply without a value makes this return Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String)
            ' Forwards to the two-argument overload with Nothing as userState.
            Me.Report__BRAVEBEX_Get_ProvidersAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String, ByVal userState As Object)
            ' Creates the provider-list completion delegate on first use only.
            If (Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted Is Nothing) Then
                ' The delegate keeps the proxy alive while a call is pending, because it
                ' references this instance.
                Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Get_ProvidersOperationCompleted
            End If
            ' The single-element array carries sCode alone. The reply holds only the provider
            ' string in slot 0.
            Me.InvokeAsync("Report__BRAVEBEX_Get_Providers", New Object() {sCode}, Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback raised when a background provider-list request finishes.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Get_ProvidersOperationCompleted(ByVal arg As Object)
            ' Checks the hidden handler field so that no args are built when nobody is listening.
            If (Not (Me.Report__BRAVEBEX_Get_ProvidersCompletedEvent) Is Nothing) Then
                ' The conversion relies on the base class always passing InvokeCompletedEventArgs
                ' to InvokeAsync callbacks.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A one-element Results array is handed over, holding only the provider string.
                RaiseEvent Report__BRAVEBEX_Get_ProvidersCompleted(Me, New Report__BRAVEBEX_Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Vehicle_Open_Breakdown_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Vehicle_Open_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' sLocs goes out as one string element. Nothing on this side splits, joins or escapes
            ' a list inside it.
            Dim results() As Object = Me.Invoke("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' Five values go out but only two come back, the report in slot 0 and Er in slot 1.
            ' sCode, the dates and sLocs are input only.
            Er = CType(results(1),String)
            ' The report string is returned as sent by the service. Nothing is parsed on this
            ' side.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Convenience overload passing Nothing as userState.
            Me.Report__Vehicle_Open_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' On the first background open-breakdown request the delegate is created, and every
            ' later request reuses it.
            If (Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted Is Nothing) Then
                ' Binds the private callback to this proxy instance.
                Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted
            End If
            ' The request array has five elements, indexed 0 to 4. Er is at index 0 and sLocs at
            ' index 4, matching the declared parameter order.
            Me.InvokeAsync("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background open-breakdown requests.
        ''' </summary>
        Private Sub OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' The handler check comes first, so an unsubscribed completion costs nothing further.
            If (Not (Me.Report__Vehicle_Open_Breakdown_LoadCompletedEvent) Is Nothing) Then
                ' The args object created by the base class is reused here only to read its four
                ' values.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds two elements. Index 0 is the report and index 1 is the service's
                ' Er.
                RaiseEvent Report__Vehicle_Open_Breakdown_LoadCompleted(Me, New Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Call_Type_Breakdown_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Date is a value type, so sDate and eDate can never be Nothing. An unset Date goes
            ' out as its default value, midnight on the first day of year 1.
            Dim results() As Object = Me.Invoke("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' The request array is {Er, sCode, sDate, eDate, sLocs}, but the reply array is only
            ' {report, Er}. Index 1 therefore refers to Er here, not to sCode.
            Er = CType(results(1),String)
            ' Returns the report string after Er has been updated.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Forwards with no userState.
            Me.Report__Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Builds the call-type completion delegate only once per instance.
            If (Me.Report__Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                ' The delegate routes completions to the private callback below.
                Me.Report__Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' Er is sent with whatever value the caller passes, even though the returned Er is
            ' only visible in the completed event.
            Me.InvokeAsync("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background call-type breakdown requests.
        ''' </summary>
        Private Sub OnReport__Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' Drops the outcome when the call-type completed event has no handlers.
            If (Not (Me.Report__Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                ' The cast reads the completion data that InvokeAsync produced.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the two-element Results array, report then Er, to the event args.
                RaiseEvent Report__Call_Type_Breakdown_LoadCompleted(Me, New Report__Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__New_Personnel", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__New_Personnel(ByVal sCode As String, ByVal sBox As String) As String
            ' sBox is sent unchanged as the second element, after sCode.
            Dim results() As Object = Me.Invoke("LON_per__New_Personnel", New Object() {sCode, sBox})
            ' The SoapDocumentMethod attribute on this method supplies the SOAPAction header and
            ' namespaces. The name given to Invoke only selects that metadata, and the reply is
            ' read from slot 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String)
            ' Convenience overload passing Nothing as userState.
            Me.LON_per__New_PersonnelAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The new-personnel completion delegate is created on the first background request.
            If (Me.LON_per__New_PersonnelOperationCompleted Is Nothing) Then
                ' Binds the private callback for this operation.
                Me.LON_per__New_PersonnelOperationCompleted = AddressOf Me.OnLON_per__New_PersonnelOperationCompleted
            End If
            ' sCode and sBox are sent in that order and no value comes back except the string
            ' result.
            Me.InvokeAsync("LON_per__New_Personnel", New Object() {sCode, sBox}, Me.LON_per__New_PersonnelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background new-personnel requests.
        ''' </summary>
        Private Sub OnLON_per__New_PersonnelOperationCompleted(ByVal arg As Object)
            ' Returns without effect if nothing subscribes to the completed event.
            If (Not (Me.LON_per__New_PersonnelCompletedEvent) Is Nothing) Then
                ' The conversion assumes the argument came from InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results, whose slot 0 is the returned string, along with Error,
                ' Cancelled and UserState.
                RaiseEvent LON_per__New_PersonnelCompleted(Me, New LON_per__New_PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per_Load_Acc_Info", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per_Load_Acc_Info(ByVal sCode As String, ByVal sBox As String) As String
            ' Same two inputs as the new-personnel request but a different operation name, so each
            ' name selects its own SOAPAction.
            Dim results() As Object = Me.Invoke("LON_per_Load_Acc_Info", New Object() {sCode, sBox})
            ' Nothing in slot 0 passes through as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards with Nothing as userState.
            Me.LON_per_Load_Acc_InfoAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' Lazy creation of the account-info completion delegate.
            If (Me.LON_per_Load_Acc_InfoOperationCompleted Is Nothing) Then
                ' The delegate targets the private callback below.
                Me.LON_per_Load_Acc_InfoOperationCompleted = AddressOf Me.OnLON_per_Load_Acc_InfoOperationCompleted
            End If
            ' Queues the request and returns at once. The outcome arrives only through the
            ' completed event.
            Me.InvokeAsync("LON_per_Load_Acc_Info", New Object() {sCode, sBox}, Me.LON_per_Load_Acc_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background account-info requests.
        ''' </summary>
        Private Sub OnLON_per_Load_Acc_InfoOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the reply is discarded.
            If (Not (Me.LON_per_Load_Acc_InfoCompletedEvent) Is Nothing) Then
                ' Reads the completion data supplied by the base class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args carry the single-element Results array from this call.
                RaiseEvent LON_per_Load_Acc_InfoCompleted(Me, New LON_per_Load_Acc_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__Check_Login", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Check_Login(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String) As String
            ' sUser and sPass are sent as ordinary string elements after sCode, with the same
            ' serialization as every other argument.
            Dim results() As Object = Me.Invoke("LON_per__Check_Login", New Object() {sCode, sUser, sPass})
            ' The login answer is whatever string the service returns. This method does not
            ' interpret it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String)
            ' Forwards to the four-argument overload with Nothing as userState.
            Me.LON_per__Check_LoginAsync(sCode, sUser, sPass, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String, ByVal userState As Object)
            ' The login completion delegate is built once per proxy instance.
            If (Me.LON_per__Check_LoginOperationCompleted Is Nothing) Then
                ' Binds the private callback that raises the login-completed event.
                Me.LON_per__Check_LoginOperationCompleted = AddressOf Me.OnLON_per__Check_LoginOperationCompleted
            End If
            ' The three credential and code values are copied into a new array for each call.
            Me.InvokeAsync("LON_per__Check_Login", New Object() {sCode, sUser, sPass}, Me.LON_per__Check_LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background login requests.
        ''' </summary>
        Private Sub OnLON_per__Check_LoginOperationCompleted(ByVal arg As Object)
            ' Without subscribers, a failed login call produces no visible error.
            If (Not (Me.LON_per__Check_LoginCompletedEvent) Is Nothing) Then
                ' The conversion relies on the base class's callback contract.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the login-completed event with the returned string in Results slot 0.
                RaiseEvent LON_per__Check_LoginCompleted(Me, New LON_per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/ot__Headers", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' sCode and sCodeID are separate elements, and swapping them would still serialize
            ' without error.
            Dim results() As Object = Me.Invoke("ot__Headers", New Object() {sCode, sCodeID})
            ' The reply has a single element, so slot 0 is the header string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with no userState.
            Me.ot__HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Creates the headers completion delegate on first use.
            If (Me.ot__HeadersOperationCompleted Is Nothing) Then
                ' The Onot__ prefix comes from the fixed On prefix plus the operation name, which
                ' starts with ot.
                Me.ot__HeadersOperationCompleted = AddressOf Me.Onot__HeadersOperationCompleted
            End If
            ' Two strings go out in declared order. Both are input only.
            Me.InvokeAsync("ot__Headers", New Object() {sCode, sCodeID}, Me.ot__HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background headers requests.
        ''' </summary>
        Private Sub Onot__HeadersOperationCompleted(ByVal arg As Object)
            ' Skips work when ot__HeadersCompleted has no handlers.
            If (Not (Me.ot__HeadersCompletedEvent) Is Nothing) Then
                ' The cast expects the base class's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes all four completion values through unchanged.
                RaiseEvent ot__HeadersCompleted(Me, New ot__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/ot__Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' sKey is the third element and must stay after sCodeID to match the declared order.
            Dim results() As Object = Me.Invoke("ot__Load", New Object() {sCode, sCodeID, sKey})
            ' Returns the string in slot 0. There are no ByRef outputs for this operation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Convenience overload with Nothing as userState.
            Me.ot__LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' The load completion delegate is created only on the first background request.
            If (Me.ot__LoadOperationCompleted Is Nothing) Then
                ' Binds the private callback for this operation.
                Me.ot__LoadOperationCompleted = AddressOf Me.Onot__LoadOperationCompleted
            End If
            ' The array's three elements must stay in the order sCode, sCodeID, sKey.
            Me.InvokeAsync("ot__Load", New Object() {sCode, sCodeID, sKey}, Me.ot__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for background ot__Load requests.
        ''' </summary>
        Private Sub Onot__LoadOperationCompleted(ByVal arg As Object)
            ' Drops the outcome when the completed event has no subscribers.
            If (Not (Me.ot__LoadCompletedEvent) Is Nothing) Then
                ' Reads the completion data produced by InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args receive the one-element Results array with the loaded string.
                RaiseEvent ot__LoadCompleted(Me, New ot__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Digital__Fetch", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' Local_Code, JID and sWho become child elements named after the parameters, because
            ' the wrapped literal style takes element names from parameter names. Renaming a
            ' parameter changes what the service receives.
            Dim results() As Object = Me.Invoke("Digital__Fetch", New Object() {Local_Code, JID, sWho})
            ' The integer reply comes back boxed in slot 0. CType unboxes it, and a Nothing there
            ' would convert to 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            ' Forwards with Nothing as userState.
            Me.Digital__FetchAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            ' The field is Nothing until the first background fetch on this instance.
            If (Me.Digital__FetchOperationCompleted Is Nothing) Then
                ' AddressOf binds the instance method, so later completions return to this proxy.
                Me.Digital__FetchOperationCompleted = AddressOf Me.OnDigital__FetchOperationCompleted
            End If
            ' The delegate is created on first use and then reused, as for the other operations.
            Me.InvokeAsync("Digital__Fetch", New Object() {Local_Code, JID, sWho}, Me.Digital__FetchOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
