' Wraps a set of remote SOAP operations on evaluations, dispatch totals, error management and
' per-tech part reports, each exposed as a blocking call and as an event-based asynchronous call.
' A blocking call packs its arguments into an object array, sends it through Invoke, and copies
' the reply back: slot 0 is the return string and the later slots refill the ByRef parameters in
' order. An asynchronous call builds the same array, hands it to InvokeAsync with a callback
' delegate that is created once and then cached in a field, and the matching On…Completed method
' turns the framework's InvokeCompletedEventArgs into a typed event for subscribers. The caller's
' userState travels through that path unchanged, so it can tell overlapping requests apart.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs as the InvokeAsync callback for the update operation. If nobody has subscribed,
        ''' nothing is raised and the reply is dropped.
        ''' </summary>
        Private Sub Onper__adv_WU_UpdateOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached, so this test
            ' skips the cast and the allocation when no one is listening.
            If (Not (Me.per__adv_WU_UpdateCompletedEvent) Is Nothing) Then
                ' The framework always passes InvokeCompletedEventArgs here, so the cast from
                ' Object only recovers the type the delegate signature lost.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are into the typed
                ' args. Callers should check Error and Cancelled before reading any result
                ' property.
                RaiseEvent per__adv_WU_UpdateCompleted(Me, New per__adv_WU_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal with wrapped parameters: the request body is one element named after
        ''' the operation, with a child element for each parameter named after it, so renaming a
        ''' parameter changes what goes on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__adv_Evaluations_Add", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Add(ByRef sBox As String, ByVal sCode As String) As String
            ' Invoke finds this method by the name in the string to read its SOAP attribute, so
            ' the string must match the method's own name exactly, and the array must follow the
            ' parameter order because values are matched by position.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Add", New Object() {sBox, sCode})
            ' Out slots are numbered by the ByRef parameters alone: sBox is the only one, so the
            ' server's copy comes back in results(1) and overwrites the caller's variable.
            sBox = CType(results(1),String)
            ' With Option Strict Off the CType is explicit anyway. A missing return element comes
            ' back as Nothing rather than raising an error.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. Use the three-argument overload when several loads of
        ''' this operation may be in flight and their completions must be told apart.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String)
            Me.per__adv_Evaluations_AddAsync(sBox, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is taken ByVal here, even though it is ByRef in the blocking form. Its updated
        ''' value reaches the caller only through the Results in the completed event args.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal userState As Object)
            ' Lazy, cached creation of the callback: every later call reuses the same delegate
            ' instead of allocating a new one.
            If (Me.per__adv_Evaluations_AddOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_AddOperationCompleted = AddressOf Me.Onper__adv_Evaluations_AddOperationCompleted
            End If
            ' Returns at once. The reply is handled by the cached callback, which the framework
            ' posts back through the synchronization context captured for this operation, so UI
            ' subscribers are usually called on their own thread.
            Me.InvokeAsync("per__adv_Evaluations_Add", New Object() {sBox, sCode}, Me.per__adv_Evaluations_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same relay pattern as the update handler, but it builds the args type specific to the
        ''' add operation so subscribers get a typed result.
        ''' </summary>
        Private Sub Onper__adv_Evaluations_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_Evaluations_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_Evaluations_AddCompleted(Me, New per__adv_Evaluations_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load adds iPer after sCode. Because parameters are matched by position, iPer must stay
        ''' third in both the signature and the argument array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__adv_Evaluations_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' The three inputs go out in declaration order: sBox, sCode, iPer.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer})
            ' iPer is ByVal, so sBox is still the only out value and still sits in results(1).
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload: passes Nothing as userState and relies on the four-argument form
        ''' for callback setup.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_Evaluations_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached-callback check below runs on every call, but it assigns only the first time
        ''' this instance starts a load.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__adv_Evaluations_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_LoadOperationCompleted = AddressOf Me.Onper__adv_Evaluations_LoadOperationCompleted
            End If
            ' The array must mirror the blocking call's order, so that both forms build the same
            ' wrapped request.
            Me.InvokeAsync("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_Evaluations_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the load reply. If no handler is subscribed when it completes, the result is
        ''' lost, because nothing else keeps it.
        ''' </summary>
        Private Sub Onper__adv_Evaluations_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_Evaluations_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_Evaluations_LoadCompleted(Me, New per__adv_Evaluations_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here sCode comes before sBox, the reverse of the add and load operations, so the wire
        ''' order differs even though the same names are used.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Request_Report_per__adv_Evaluations", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' sCode is position 0 and sBox position 1 in the request, matching this signature and
            ' not the order used by the other evaluation calls.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox})
            ' sBox still reads from results(1) even though it is the second parameter: out slots
            ' count only ByRef parameters, and sBox is the first of those.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Keeps the sCode-then-sBox order of the blocking call. Swapping the arguments at a call
        ''' site compiles silently, since both are String.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Request_Report_per__adv_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same lazy delegate pattern, with a separate field for each operation so completions
        ''' for different operations never share a handler.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Request_Report_per__adv_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_EvaluationsOperationCompleted
            End If
            ' Both strings are sent in the reply-report order. The returned sBox is available
            ' afterwards only through the event args.
            Me.InvokeAsync("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the generic completion into the report-specific event args. The cast assumes
        ''' the framework's completion type, as in every handler here.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_EvaluationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Request_Report_per__adv_EvaluationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Request_Report_per__adv_EvaluationsCompleted(Me, New Request_Report_per__adv_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Group report: same shape and parameter order as the single evaluation report, but a
        ''' separate SOAP action, so the server tells them apart by name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Request_Report_per__adv_Group_Evaluations", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Group_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' sCode then sBox, in the same order as the signature above.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox})
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState and no other change.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Request_Report_per__adv_Group_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' If another group report is already pending, the cached delegate is reused and this call
        ''' simply starts a second request.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted
            End If
            ' The operation name string must match the blocking method's name, because the
            ' framework looks up its SOAP metadata by that name.
            Me.InvokeAsync("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised only when a handler is attached. Otherwise the group report result is discarded.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Request_Report_per__adv_Group_EvaluationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Request_Report_per__adv_Group_EvaluationsCompleted(Me, New Request_Report_per__adv_Group_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is ByRef and comes first, so it carries a string back from the server alongside the
        ''' returned totals. Data is a Date value type and so can never be Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/disp__Call_Report_Totals", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Report_Totals(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String) As String
            ' Five inputs in signature order. The Date is serialized as an XML dateTime by the
            ' framework's serializer.
            Dim results() As Object = Me.Invoke("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc})
            ' Er is the first ByRef parameter, so the server's value lands in results(1). Per_Loc
            ' and Loc are ByVal and come back nowhere.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is accepted ByVal. Any value the server returns for it is read from the completed
        ''' args, not from the caller's variable.
        ''' </summary>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String)
            Me.disp__Call_Report_TotalsAsync(Er, Data, sCode, Per_Loc, Loc, Nothing)
        End Sub
        
        ''' <summary>
        ''' The six-argument form is the only one that sets up the callback. Both shorter overloads
        ''' pass through it.
        ''' </summary>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.disp__Call_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Call_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Call_Report_TotalsOperationCompleted
            End If
            ' The argument array is identical in order to the blocking call, so both forms produce
            ' the same request.
            Me.InvokeAsync("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc}, Me.disp__Call_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Surfaces the totals reply, including Er's server value in Results, through the typed
        ''' event.
        ''' </summary>
        Private Sub Ondisp__Call_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Call_Report_TotalsCompleted(Me, New disp__Call_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter layout as the report totals except Per_ID in fourth place. Positional
        ''' matching means the two can't be swapped without changing the signature too.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/disp__Call_Hourly_Request", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Hourly_Request(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Er, Data, sCode, Per_ID, Loc, in declared order.
            Dim results() As Object = Me.Invoke("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the full overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            Me.disp__Call_Hourly_RequestAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is set once per instance and shared by all pending hourly requests.
        ''' </summary>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.disp__Call_Hourly_RequestOperationCompleted Is Nothing) Then
                Me.disp__Call_Hourly_RequestOperationCompleted = AddressOf Me.Ondisp__Call_Hourly_RequestOperationCompleted
            End If
            Me.InvokeAsync("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.disp__Call_Hourly_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unsubscribed completions are ignored, so handlers must be attached before InvokeAsync
        ''' returns if the result is needed.
        ''' </summary>
        Private Sub Ondisp__Call_Hourly_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Hourly_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Call_Hourly_RequestCompleted(Me, New disp__Call_Hourly_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a range from dateS to dateE. Nothing here checks that dateS precedes dateE; the
        ''' values are sent exactly as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/disp__Error_Report_Totals", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' Both dates go out before sCode and Per_List, following the signature.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. Er travels by value.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            Me.disp__Error_Report_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same cached-callback pattern, with its own field and handler for this operation.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            If (Me.disp__Error_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_TotalsOperationCompleted
            End If
            Me.InvokeAsync("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Typed relay for the error totals reply.
        ''' </summary>
        Private Sub Ondisp__Error_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Error_Report_TotalsCompleted(Me, New disp__Error_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs as the error totals call but a different action name, so only the operation
        ''' string and the args type differ between the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/disp__Error_Report_Count_Totals", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Count_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' As with the error totals call, the date range comes second and third.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short overload: the userState is Nothing.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            Me.disp__Error_Report_Count_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        ''' <summary>
        ''' On the first call the delegate is created. Later calls reuse it.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            If (Me.disp__Error_Report_Count_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_Count_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_Count_TotalsOperationCompleted
            End If
            Me.InvokeAsync("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_Count_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the count reply through its own event and args type.
        ''' </summary>
        Private Sub Ondisp__Error_Report_Count_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_Count_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Error_Report_Count_TotalsCompleted(Me, New disp__Error_Report_Count_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no ByRef parameter, so the only reply value is the return string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/disp__Average_Accepts", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Average_Accepts(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String) As String
            ' Date range first, then sCode and sCenter.
            Dim results() As Object = Me.Invoke("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter})
            ' Only slot 0 is read, because no parameter is refilled from the reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String)
            Me.disp__Average_AcceptsAsync(dateS, dateE, sCode, sCenter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the same four-value array as the blocking call once the callback is cached.
        ''' </summary>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String, ByVal userState As Object)
            If (Me.disp__Average_AcceptsOperationCompleted Is Nothing) Then
                Me.disp__Average_AcceptsOperationCompleted = AddressOf Me.Ondisp__Average_AcceptsOperationCompleted
            End If
            Me.InvokeAsync("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter}, Me.disp__Average_AcceptsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in the average-accepts args and raises it when someone is
        ''' subscribed.
        ''' </summary>
        Private Sub Ondisp__Average_AcceptsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Average_AcceptsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent disp__Average_AcceptsCompleted(Me, New disp__Average_AcceptsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Date range parameters here are named sDate and eDate, not dateS and dateE. With wrapped
        ''' literal style these names become the element names the server expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/call_Error_Manager__Pull_Errors", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Pull_Errors(ByRef Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String) As String
            ' Er leads the array, then the range, sCode and Per.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing is passed as userState.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String)
            Me.call_Error_Manager__Pull_ErrorsAsync(Er, sDate, eDate, sCode, Per, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the callback, then starts the pull request without blocking.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String, ByVal userState As Object)
            If (Me.call_Error_Manager__Pull_ErrorsOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Pull_ErrorsOperationCompleted = AddressOf Me.Oncall_Error_Manager__Pull_ErrorsOperationCompleted
            End If
            Me.InvokeAsync("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per}, Me.call_Error_Manager__Pull_ErrorsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the pull reply. Error and Cancelled are passed through so subscribers can tell a
        ''' failed pull from an empty one.
        ''' </summary>
        Private Sub Oncall_Error_Manager__Pull_ErrorsOperationCompleted(ByVal arg As Object)
            If (Not (Me.call_Error_Manager__Pull_ErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent call_Error_Manager__Pull_ErrorsCompleted(Me, New call_Error_Manager__Pull_ErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only call here with two ByRef parameters: Er and sBox both return server values,
        ''' with iRef sent after sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/call_Error_Manager__Save_Notes", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Save_Notes(ByRef Er As String, ByVal sCode As String, ByRef sBox As String, ByVal iRef As String) As String
            ' Order Er, sCode, sBox, iRef. The out values come back in the same relative order as
            ' the ByRef parameters.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef})
            ' Er is the first ByRef parameter, so it reads results(1).
            Er = CType(results(1),String)
            ' sBox is the second ByRef parameter, so it reads results(2). For example, a reply
            ' carrying a return string, an Er and an sBox fills slots 0, 1 and 2 in that order.
            sBox = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Both Er and sBox are ByVal here. Their server values appear only in the completed args'
        ''' Results at indexes 1 and 2.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String)
            Me.call_Error_Manager__Save_NotesAsync(Er, sCode, sBox, iRef, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same lazy delegate pattern, keyed to the save-notes callback field.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String, ByVal userState As Object)
            If (Me.call_Error_Manager__Save_NotesOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Save_NotesOperationCompleted = AddressOf Me.Oncall_Error_Manager__Save_NotesOperationCompleted
            End If
            Me.InvokeAsync("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef}, Me.call_Error_Manager__Save_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the save-notes completion with both returned strings available through its typed
        ''' args.
        ''' </summary>
        Private Sub Oncall_Error_Manager__Save_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.call_Error_Manager__Save_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent call_Error_Manager__Save_NotesCompleted(Me, New call_Error_Manager__Save_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Tech_ID and sCode come before the date range, unlike the error calls, where dates come
        ''' right after Er.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Report__Parts_Per_Tech_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Per_Tech_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The values follow the signature order exactly: Er, Tech_ID, sCode, sDate, eDate.
            Dim results() As Object = Me.Invoke("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards all five values with a Nothing userState to the full
        ''' overload.
        ''' </summary>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Parts_Per_Tech_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
    End Class
    
End Namespace
